<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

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
        Me.Label_write_ldo_level = New System.Windows.Forms.Label()
        Me.Label_read_ldo_level = New System.Windows.Forms.Label()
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
        Me.Combo_ldo_level = New System.Windows.Forms.ComboBox()
        Me.Combo_dd2_level = New System.Windows.Forms.ComboBox()
        Me.Combo_dd1_level = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Check_ldo_level = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Check_dd2_level = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Check_dd1_level = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label_write_ldo_soft = New System.Windows.Forms.Label()
        Me.Label_read_ldo_soft = New System.Windows.Forms.Label()
        Me.Combo_ldo_soft = New System.Windows.Forms.ComboBox()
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
        Me.Check_ldo_soft = New System.Windows.Forms.CheckBox()
        Me.Label_read_dd1_soft = New System.Windows.Forms.Label()
        Me.Check_dd2_soft = New System.Windows.Forms.CheckBox()
        Me.Check_dd1_soft = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Radio_dd2_pfm = New System.Windows.Forms.RadioButton()
        Me.Radio_dd2_pwm = New System.Windows.Forms.RadioButton()
        Me.Check_pfm = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Radio_dd1_pwm = New System.Windows.Forms.RadioButton()
        Me.Radio_dd1_pfm = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label_write_pfm = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label_read_pfm = New System.Windows.Forms.Label()
        Me.Label_r20h_ack = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label_w20h_ack = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label_write_on = New System.Windows.Forms.Label()
        Me.Check_ldo_on = New System.Windows.Forms.CheckBox()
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label_slave = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label_dd1_type = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label_dd2_type = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label_ldo_type = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label_os_platform = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Combo_comport = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label_firm_version = New System.Windows.Forms.Label()
        Me.Button_test1 = New System.Windows.Forms.Button()
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.Label_winbit = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.MediumPurple
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(289, 87)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 29)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "WRITE DATA"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(429, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 29)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "CLOSE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label9.Location = New System.Drawing.Point(8, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(396, 30)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "MB39C031 I2C COMMUNICATION"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label_write_ldo_level)
        Me.GroupBox1.Controls.Add(Me.Label_read_ldo_level)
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
        Me.GroupBox1.Controls.Add(Me.Combo_ldo_level)
        Me.GroupBox1.Controls.Add(Me.Combo_dd2_level)
        Me.GroupBox1.Controls.Add(Me.Combo_dd1_level)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Check_ldo_level)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Check_dd2_level)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Check_dd1_level)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 253)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(497, 101)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Output Level"
        '
        'Label_write_ldo_level
        '
        Me.Label_write_ldo_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_ldo_level.Location = New System.Drawing.Point(226, 76)
        Me.Label_write_ldo_level.Name = "Label_write_ldo_level"
        Me.Label_write_ldo_level.Size = New System.Drawing.Size(101, 19)
        Me.Label_write_ldo_level.TabIndex = 6
        Me.Label_write_ldo_level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_read_ldo_level
        '
        Me.Label_read_ldo_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_ldo_level.Location = New System.Drawing.Point(361, 76)
        Me.Label_read_ldo_level.Name = "Label_read_ldo_level"
        Me.Label_read_ldo_level.Size = New System.Drawing.Size(101, 19)
        Me.Label_read_ldo_level.TabIndex = 6
        Me.Label_read_ldo_level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_write_dd2_level
        '
        Me.Label_write_dd2_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_dd2_level.Location = New System.Drawing.Point(226, 54)
        Me.Label_write_dd2_level.Name = "Label_write_dd2_level"
        Me.Label_write_dd2_level.Size = New System.Drawing.Size(101, 19)
        Me.Label_write_dd2_level.TabIndex = 6
        Me.Label_write_dd2_level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_r02h_ack
        '
        Me.Label_r02h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_r02h_ack.Location = New System.Drawing.Point(463, 76)
        Me.Label_r02h_ack.Name = "Label_r02h_ack"
        Me.Label_r02h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_r02h_ack.TabIndex = 6
        Me.Label_r02h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_w02h_ack
        '
        Me.Label_w02h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_w02h_ack.Location = New System.Drawing.Point(328, 76)
        Me.Label_w02h_ack.Name = "Label_w02h_ack"
        Me.Label_w02h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_w02h_ack.TabIndex = 6
        Me.Label_w02h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_r01h_ack
        '
        Me.Label_r01h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_r01h_ack.Location = New System.Drawing.Point(463, 54)
        Me.Label_r01h_ack.Name = "Label_r01h_ack"
        Me.Label_r01h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_r01h_ack.TabIndex = 6
        Me.Label_r01h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_w01h_ack
        '
        Me.Label_w01h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_w01h_ack.Location = New System.Drawing.Point(328, 54)
        Me.Label_w01h_ack.Name = "Label_w01h_ack"
        Me.Label_w01h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_w01h_ack.TabIndex = 6
        Me.Label_w01h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_r00h_ack
        '
        Me.Label_r00h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_r00h_ack.Location = New System.Drawing.Point(463, 32)
        Me.Label_r00h_ack.Name = "Label_r00h_ack"
        Me.Label_r00h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_r00h_ack.TabIndex = 6
        Me.Label_r00h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_w00h_ack
        '
        Me.Label_w00h_ack.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label_w00h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_w00h_ack.Location = New System.Drawing.Point(328, 32)
        Me.Label_w00h_ack.Name = "Label_w00h_ack"
        Me.Label_w00h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_w00h_ack.TabIndex = 6
        Me.Label_w00h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_write_dd1_level
        '
        Me.Label_write_dd1_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_dd1_level.Location = New System.Drawing.Point(226, 32)
        Me.Label_write_dd1_level.Name = "Label_write_dd1_level"
        Me.Label_write_dd1_level.Size = New System.Drawing.Size(101, 19)
        Me.Label_write_dd1_level.TabIndex = 6
        Me.Label_write_dd1_level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_read_dd2_level
        '
        Me.Label_read_dd2_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_dd2_level.Location = New System.Drawing.Point(361, 54)
        Me.Label_read_dd2_level.Name = "Label_read_dd2_level"
        Me.Label_read_dd2_level.Size = New System.Drawing.Size(101, 19)
        Me.Label_read_dd2_level.TabIndex = 6
        Me.Label_read_dd2_level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_read_dd1_level
        '
        Me.Label_read_dd1_level.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_dd1_level.Location = New System.Drawing.Point(361, 32)
        Me.Label_read_dd1_level.Name = "Label_read_dd1_level"
        Me.Label_read_dd1_level.Size = New System.Drawing.Size(101, 19)
        Me.Label_read_dd1_level.TabIndex = 6
        Me.Label_read_dd1_level.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Combo_ldo_level
        '
        Me.Combo_ldo_level.FormattingEnabled = True
        Me.Combo_ldo_level.Location = New System.Drawing.Point(112, 75)
        Me.Combo_ldo_level.Name = "Combo_ldo_level"
        Me.Combo_ldo_level.Size = New System.Drawing.Size(103, 20)
        Me.Combo_ldo_level.TabIndex = 1
        '
        'Combo_dd2_level
        '
        Me.Combo_dd2_level.FormattingEnabled = True
        Me.Combo_dd2_level.Location = New System.Drawing.Point(112, 53)
        Me.Combo_dd2_level.Name = "Combo_dd2_level"
        Me.Combo_dd2_level.Size = New System.Drawing.Size(103, 20)
        Me.Combo_dd2_level.TabIndex = 1
        '
        'Combo_dd1_level
        '
        Me.Combo_dd1_level.FormattingEnabled = True
        Me.Combo_dd1_level.Location = New System.Drawing.Point(112, 31)
        Me.Combo_dd1_level.Name = "Combo_dd1_level"
        Me.Combo_dd1_level.Size = New System.Drawing.Size(103, 20)
        Me.Combo_dd1_level.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(459, 20)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 12)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "ACK"
        '
        'Check_ldo_level
        '
        Me.Check_ldo_level.AutoSize = True
        Me.Check_ldo_level.Location = New System.Drawing.Point(26, 79)
        Me.Check_ldo_level.Name = "Check_ldo_level"
        Me.Check_ldo_level.Size = New System.Drawing.Size(80, 16)
        Me.Check_ldo_level.TabIndex = 0
        Me.Check_ldo_level.Text = "LDO(02h)"
        Me.Check_ldo_level.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(326, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 12)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "ACK"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(367, 20)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 12)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "READ DATA"
        '
        'Check_dd2_level
        '
        Me.Check_dd2_level.AutoSize = True
        Me.Check_dd2_level.Location = New System.Drawing.Point(26, 57)
        Me.Check_dd2_level.Name = "Check_dd2_level"
        Me.Check_dd2_level.Size = New System.Drawing.Size(80, 16)
        Me.Check_dd2_level.TabIndex = 0
        Me.Check_dd2_level.Text = "DD2(01h)"
        Me.Check_dd2_level.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(234, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 12)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "WRITE DATA"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(115, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 12)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "OUTPUT LEVEL"
        '
        'Check_dd1_level
        '
        Me.Check_dd1_level.AutoSize = True
        Me.Check_dd1_level.Location = New System.Drawing.Point(26, 35)
        Me.Check_dd1_level.Name = "Check_dd1_level"
        Me.Check_dd1_level.Size = New System.Drawing.Size(80, 16)
        Me.Check_dd1_level.TabIndex = 0
        Me.Check_dd1_level.Text = "DD1(00h)"
        Me.Check_dd1_level.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(118, 87)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(117, 29)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "DEFAULT LOAD"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label_write_ldo_soft)
        Me.GroupBox2.Controls.Add(Me.Label_read_ldo_soft)
        Me.GroupBox2.Controls.Add(Me.Combo_ldo_soft)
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
        Me.GroupBox2.Controls.Add(Me.Check_ldo_soft)
        Me.GroupBox2.Controls.Add(Me.Label_read_dd1_soft)
        Me.GroupBox2.Controls.Add(Me.Check_dd2_soft)
        Me.GroupBox2.Controls.Add(Me.Check_dd1_soft)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 358)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(497, 100)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Soft Start"
        '
        'Label_write_ldo_soft
        '
        Me.Label_write_ldo_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_ldo_soft.Location = New System.Drawing.Point(226, 72)
        Me.Label_write_ldo_soft.Name = "Label_write_ldo_soft"
        Me.Label_write_ldo_soft.Size = New System.Drawing.Size(101, 19)
        Me.Label_write_ldo_soft.TabIndex = 6
        Me.Label_write_ldo_soft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_read_ldo_soft
        '
        Me.Label_read_ldo_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_ldo_soft.Location = New System.Drawing.Point(361, 72)
        Me.Label_read_ldo_soft.Name = "Label_read_ldo_soft"
        Me.Label_read_ldo_soft.Size = New System.Drawing.Size(101, 19)
        Me.Label_read_ldo_soft.TabIndex = 6
        Me.Label_read_ldo_soft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Combo_ldo_soft
        '
        Me.Combo_ldo_soft.FormattingEnabled = True
        Me.Combo_ldo_soft.Location = New System.Drawing.Point(112, 71)
        Me.Combo_ldo_soft.Name = "Combo_ldo_soft"
        Me.Combo_ldo_soft.Size = New System.Drawing.Size(103, 20)
        Me.Combo_ldo_soft.TabIndex = 1
        '
        'Label_r12h_ack
        '
        Me.Label_r12h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_r12h_ack.Location = New System.Drawing.Point(463, 72)
        Me.Label_r12h_ack.Name = "Label_r12h_ack"
        Me.Label_r12h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_r12h_ack.TabIndex = 6
        Me.Label_r12h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_w12h_ack
        '
        Me.Label_w12h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_w12h_ack.Location = New System.Drawing.Point(328, 72)
        Me.Label_w12h_ack.Name = "Label_w12h_ack"
        Me.Label_w12h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_w12h_ack.TabIndex = 6
        Me.Label_w12h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_r11h_ack
        '
        Me.Label_r11h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_r11h_ack.Location = New System.Drawing.Point(463, 50)
        Me.Label_r11h_ack.Name = "Label_r11h_ack"
        Me.Label_r11h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_r11h_ack.TabIndex = 6
        Me.Label_r11h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_write_dd2_soft
        '
        Me.Label_write_dd2_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_dd2_soft.Location = New System.Drawing.Point(226, 50)
        Me.Label_write_dd2_soft.Name = "Label_write_dd2_soft"
        Me.Label_write_dd2_soft.Size = New System.Drawing.Size(101, 19)
        Me.Label_write_dd2_soft.TabIndex = 6
        Me.Label_write_dd2_soft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_w11h_ack
        '
        Me.Label_w11h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_w11h_ack.Location = New System.Drawing.Point(328, 50)
        Me.Label_w11h_ack.Name = "Label_w11h_ack"
        Me.Label_w11h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_w11h_ack.TabIndex = 6
        Me.Label_w11h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_r10h_ack
        '
        Me.Label_r10h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_r10h_ack.Location = New System.Drawing.Point(463, 28)
        Me.Label_r10h_ack.Name = "Label_r10h_ack"
        Me.Label_r10h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_r10h_ack.TabIndex = 6
        Me.Label_r10h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Combo_dd2_soft
        '
        Me.Combo_dd2_soft.FormattingEnabled = True
        Me.Combo_dd2_soft.Location = New System.Drawing.Point(112, 49)
        Me.Combo_dd2_soft.Name = "Combo_dd2_soft"
        Me.Combo_dd2_soft.Size = New System.Drawing.Size(103, 20)
        Me.Combo_dd2_soft.TabIndex = 1
        '
        'Label_w10h_ack
        '
        Me.Label_w10h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_w10h_ack.Location = New System.Drawing.Point(328, 28)
        Me.Label_w10h_ack.Name = "Label_w10h_ack"
        Me.Label_w10h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_w10h_ack.TabIndex = 6
        Me.Label_w10h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_write_dd1_soft
        '
        Me.Label_write_dd1_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_dd1_soft.Location = New System.Drawing.Point(226, 28)
        Me.Label_write_dd1_soft.Name = "Label_write_dd1_soft"
        Me.Label_write_dd1_soft.Size = New System.Drawing.Size(101, 19)
        Me.Label_write_dd1_soft.TabIndex = 6
        Me.Label_write_dd1_soft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Combo_dd1_soft
        '
        Me.Combo_dd1_soft.FormattingEnabled = True
        Me.Combo_dd1_soft.Location = New System.Drawing.Point(112, 27)
        Me.Combo_dd1_soft.Name = "Combo_dd1_soft"
        Me.Combo_dd1_soft.Size = New System.Drawing.Size(103, 20)
        Me.Combo_dd1_soft.TabIndex = 1
        '
        'Label_read_dd2_soft
        '
        Me.Label_read_dd2_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_dd2_soft.Location = New System.Drawing.Point(361, 50)
        Me.Label_read_dd2_soft.Name = "Label_read_dd2_soft"
        Me.Label_read_dd2_soft.Size = New System.Drawing.Size(101, 19)
        Me.Label_read_dd2_soft.TabIndex = 6
        Me.Label_read_dd2_soft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Check_ldo_soft
        '
        Me.Check_ldo_soft.AutoSize = True
        Me.Check_ldo_soft.Location = New System.Drawing.Point(27, 75)
        Me.Check_ldo_soft.Name = "Check_ldo_soft"
        Me.Check_ldo_soft.Size = New System.Drawing.Size(80, 16)
        Me.Check_ldo_soft.TabIndex = 0
        Me.Check_ldo_soft.Text = "LDO(12h)"
        Me.Check_ldo_soft.UseVisualStyleBackColor = True
        '
        'Label_read_dd1_soft
        '
        Me.Label_read_dd1_soft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_dd1_soft.Location = New System.Drawing.Point(361, 28)
        Me.Label_read_dd1_soft.Name = "Label_read_dd1_soft"
        Me.Label_read_dd1_soft.Size = New System.Drawing.Size(101, 19)
        Me.Label_read_dd1_soft.TabIndex = 6
        Me.Label_read_dd1_soft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Check_dd2_soft
        '
        Me.Check_dd2_soft.AutoSize = True
        Me.Check_dd2_soft.Location = New System.Drawing.Point(27, 53)
        Me.Check_dd2_soft.Name = "Check_dd2_soft"
        Me.Check_dd2_soft.Size = New System.Drawing.Size(80, 16)
        Me.Check_dd2_soft.TabIndex = 0
        Me.Check_dd2_soft.Text = "DD2(11h)"
        Me.Check_dd2_soft.UseVisualStyleBackColor = True
        '
        'Check_dd1_soft
        '
        Me.Check_dd1_soft.AutoSize = True
        Me.Check_dd1_soft.Location = New System.Drawing.Point(27, 31)
        Me.Check_dd1_soft.Name = "Check_dd1_soft"
        Me.Check_dd1_soft.Size = New System.Drawing.Size(80, 16)
        Me.Check_dd1_soft.TabIndex = 0
        Me.Check_dd1_soft.Text = "DD1(10h)"
        Me.Check_dd1_soft.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(457, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 12)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "ACK"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(234, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 12)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "WRITE DATA"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(324, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(31, 12)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "ACK"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(101, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 12)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "SOFT START TIME"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(367, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 12)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "READ DATA"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.GroupBox5)
        Me.GroupBox3.Controls.Add(Me.Check_pfm)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label_write_pfm)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label_read_pfm)
        Me.GroupBox3.Controls.Add(Me.Label_r20h_ack)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label_w20h_ack)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(7, 459)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(497, 79)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Radio_dd2_pfm)
        Me.GroupBox5.Controls.Add(Me.Radio_dd2_pwm)
        Me.GroupBox5.Location = New System.Drawing.Point(40, 40)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(184, 30)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'Radio_dd2_pfm
        '
        Me.Radio_dd2_pfm.AutoSize = True
        Me.Radio_dd2_pfm.Location = New System.Drawing.Point(3, 11)
        Me.Radio_dd2_pfm.Name = "Radio_dd2_pfm"
        Me.Radio_dd2_pfm.Size = New System.Drawing.Size(84, 16)
        Me.Radio_dd2_pfm.TabIndex = 2
        Me.Radio_dd2_pfm.TabStop = True
        Me.Radio_dd2_pfm.Text = "PFM/PWM"
        Me.Radio_dd2_pfm.UseVisualStyleBackColor = True
        '
        'Radio_dd2_pwm
        '
        Me.Radio_dd2_pwm.AutoSize = True
        Me.Radio_dd2_pwm.Location = New System.Drawing.Point(89, 11)
        Me.Radio_dd2_pwm.Name = "Radio_dd2_pwm"
        Me.Radio_dd2_pwm.Size = New System.Drawing.Size(89, 16)
        Me.Radio_dd2_pwm.TabIndex = 2
        Me.Radio_dd2_pwm.TabStop = True
        Me.Radio_dd2_pwm.Text = "Fixed PWM"
        Me.Radio_dd2_pwm.UseVisualStyleBackColor = True
        '
        'Check_pfm
        '
        Me.Check_pfm.AutoSize = True
        Me.Check_pfm.Location = New System.Drawing.Point(27, 0)
        Me.Check_pfm.Name = "Check_pfm"
        Me.Check_pfm.Size = New System.Drawing.Size(116, 16)
        Me.Check_pfm.TabIndex = 0
        Me.Check_pfm.Text = "PFM/PWM(20h)"
        Me.Check_pfm.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 12)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "DD2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "DD1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Radio_dd1_pwm)
        Me.GroupBox4.Controls.Add(Me.Radio_dd1_pfm)
        Me.GroupBox4.Location = New System.Drawing.Point(40, 11)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(184, 29)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        '
        'Radio_dd1_pwm
        '
        Me.Radio_dd1_pwm.AutoSize = True
        Me.Radio_dd1_pwm.Location = New System.Drawing.Point(89, 11)
        Me.Radio_dd1_pwm.Name = "Radio_dd1_pwm"
        Me.Radio_dd1_pwm.Size = New System.Drawing.Size(89, 16)
        Me.Radio_dd1_pwm.TabIndex = 1
        Me.Radio_dd1_pwm.Text = "Fixed PWM"
        Me.Radio_dd1_pwm.UseVisualStyleBackColor = True
        '
        'Radio_dd1_pfm
        '
        Me.Radio_dd1_pfm.AutoSize = True
        Me.Radio_dd1_pfm.Location = New System.Drawing.Point(3, 11)
        Me.Radio_dd1_pfm.Name = "Radio_dd1_pfm"
        Me.Radio_dd1_pfm.Size = New System.Drawing.Size(84, 16)
        Me.Radio_dd1_pfm.TabIndex = 1
        Me.Radio_dd1_pfm.Text = "PFM/PWM"
        Me.Radio_dd1_pfm.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(367, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 12)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "READ DATA"
        '
        'Label_write_pfm
        '
        Me.Label_write_pfm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_pfm.Location = New System.Drawing.Point(226, 28)
        Me.Label_write_pfm.Name = "Label_write_pfm"
        Me.Label_write_pfm.Size = New System.Drawing.Size(101, 19)
        Me.Label_write_pfm.TabIndex = 6
        Me.Label_write_pfm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(234, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 12)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "WRITE DATA"
        '
        'Label_read_pfm
        '
        Me.Label_read_pfm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_pfm.Location = New System.Drawing.Point(361, 28)
        Me.Label_read_pfm.Name = "Label_read_pfm"
        Me.Label_read_pfm.Size = New System.Drawing.Size(101, 19)
        Me.Label_read_pfm.TabIndex = 6
        Me.Label_read_pfm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_r20h_ack
        '
        Me.Label_r20h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_r20h_ack.Location = New System.Drawing.Point(463, 28)
        Me.Label_r20h_ack.Name = "Label_r20h_ack"
        Me.Label_r20h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_r20h_ack.TabIndex = 6
        Me.Label_r20h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(457, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(31, 12)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "ACK"
        '
        'Label_w20h_ack
        '
        Me.Label_w20h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_w20h_ack.Location = New System.Drawing.Point(328, 28)
        Me.Label_w20h_ack.Name = "Label_w20h_ack"
        Me.Label_w20h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_w20h_ack.TabIndex = 6
        Me.Label_w20h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(324, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(31, 12)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "ACK"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox6.Controls.Add(Me.Label_write_on)
        Me.GroupBox6.Controls.Add(Me.Check_ldo_on)
        Me.GroupBox6.Controls.Add(Me.Check_dd2_on)
        Me.GroupBox6.Controls.Add(Me.Label_read_on)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Check_dd1_on)
        Me.GroupBox6.Controls.Add(Me.Label_r30h_ack)
        Me.GroupBox6.Controls.Add(Me.Label34)
        Me.GroupBox6.Controls.Add(Me.Label_w30h_ack)
        Me.GroupBox6.Controls.Add(Me.Label23)
        Me.GroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(7, 539)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(497, 54)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ON/OFF(30h)"
        '
        'Label_write_on
        '
        Me.Label_write_on.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_on.Location = New System.Drawing.Point(226, 27)
        Me.Label_write_on.Name = "Label_write_on"
        Me.Label_write_on.Size = New System.Drawing.Size(101, 19)
        Me.Label_write_on.TabIndex = 6
        Me.Label_write_on.Text = "00000000"
        Me.Label_write_on.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Check_ldo_on
        '
        Me.Check_ldo_on.AutoSize = True
        Me.Check_ldo_on.Location = New System.Drawing.Point(136, 25)
        Me.Check_ldo_on.Name = "Check_ldo_on"
        Me.Check_ldo_on.Size = New System.Drawing.Size(49, 16)
        Me.Check_ldo_on.TabIndex = 0
        Me.Check_ldo_on.Text = "LDO"
        Me.Check_ldo_on.UseVisualStyleBackColor = False
        '
        'Check_dd2_on
        '
        Me.Check_dd2_on.AutoSize = True
        Me.Check_dd2_on.Location = New System.Drawing.Point(81, 25)
        Me.Check_dd2_on.Name = "Check_dd2_on"
        Me.Check_dd2_on.Size = New System.Drawing.Size(49, 16)
        Me.Check_dd2_on.TabIndex = 0
        Me.Check_dd2_on.Text = "DD2"
        Me.Check_dd2_on.UseVisualStyleBackColor = True
        '
        'Label_read_on
        '
        Me.Label_read_on.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_on.Location = New System.Drawing.Point(361, 27)
        Me.Label_read_on.Name = "Label_read_on"
        Me.Label_read_on.Size = New System.Drawing.Size(101, 19)
        Me.Label_read_on.TabIndex = 6
        Me.Label_read_on.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(367, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "READ DATA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(234, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "WRITE DATA"
        '
        'Check_dd1_on
        '
        Me.Check_dd1_on.AutoSize = True
        Me.Check_dd1_on.Location = New System.Drawing.Point(26, 25)
        Me.Check_dd1_on.Name = "Check_dd1_on"
        Me.Check_dd1_on.Size = New System.Drawing.Size(49, 16)
        Me.Check_dd1_on.TabIndex = 0
        Me.Check_dd1_on.Text = "DD1"
        Me.Check_dd1_on.UseVisualStyleBackColor = True
        '
        'Label_r30h_ack
        '
        Me.Label_r30h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_r30h_ack.Location = New System.Drawing.Point(463, 27)
        Me.Label_r30h_ack.Name = "Label_r30h_ack"
        Me.Label_r30h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_r30h_ack.TabIndex = 6
        Me.Label_r30h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(457, 15)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 12)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "ACK"
        '
        'Label_w30h_ack
        '
        Me.Label_w30h_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_w30h_ack.Location = New System.Drawing.Point(328, 27)
        Me.Label_w30h_ack.Name = "Label_w30h_ack"
        Me.Label_w30h_ack.Size = New System.Drawing.Size(29, 19)
        Me.Label_w30h_ack.TabIndex = 6
        Me.Label_w30h_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(324, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 12)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "ACK"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(8, 87)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(106, 29)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "SELECT CLEAR"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label_version
        '
        Me.Label_version.AutoSize = True
        Me.Label_version.Location = New System.Drawing.Point(39, 41)
        Me.Label_version.Name = "Label_version"
        Me.Label_version.Size = New System.Drawing.Size(164, 12)
        Me.Label_version.TabIndex = 7
        Me.Label_version.Text = "Software : 0.00.00 (xxx,xx,xxxx)"
        Me.Label_version.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "TYPE"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Combo_type_select
        '
        Me.Combo_type_select.FormattingEnabled = True
        Me.Combo_type_select.Location = New System.Drawing.Point(60, 19)
        Me.Combo_type_select.Name = "Combo_type_select"
        Me.Combo_type_select.Size = New System.Drawing.Size(155, 21)
        Me.Combo_type_select.TabIndex = 1
        '
        'Label_write_com
        '
        Me.Label_write_com.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_com.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_write_com.Location = New System.Drawing.Point(119, 61)
        Me.Label_write_com.Name = "Label_write_com"
        Me.Label_write_com.Size = New System.Drawing.Size(384, 19)
        Me.Label_write_com.TabIndex = 7
        Me.Label_write_com.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Check_addsel
        '
        Me.Check_addsel.AutoSize = True
        Me.Check_addsel.Location = New System.Drawing.Point(299, 18)
        Me.Check_addsel.Name = "Check_addsel"
        Me.Check_addsel.Size = New System.Drawing.Size(78, 17)
        Me.Check_addsel.TabIndex = 0
        Me.Check_addsel.Text = "ADDSEL"
        Me.Check_addsel.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(299, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 17)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Slave Address"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_slave
        '
        Me.Label_slave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_slave.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_slave.Location = New System.Drawing.Point(398, 37)
        Me.Label_slave.Name = "Label_slave"
        Me.Label_slave.Size = New System.Drawing.Size(82, 17)
        Me.Label_slave.TabIndex = 9
        Me.Label_slave.Text = "0101110"
        Me.Label_slave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "DD1"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_dd1_type
        '
        Me.Label_dd1_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_dd1_type.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_dd1_type.Location = New System.Drawing.Point(51, 57)
        Me.Label_dd1_type.Name = "Label_dd1_type"
        Me.Label_dd1_type.Size = New System.Drawing.Size(50, 13)
        Me.Label_dd1_type.TabIndex = 9
        Me.Label_dd1_type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(103, 57)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 13)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "DD2"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_dd2_type
        '
        Me.Label_dd2_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_dd2_type.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_dd2_type.Location = New System.Drawing.Point(138, 57)
        Me.Label_dd2_type.Name = "Label_dd2_type"
        Me.Label_dd2_type.Size = New System.Drawing.Size(50, 13)
        Me.Label_dd2_type.TabIndex = 9
        Me.Label_dd2_type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(190, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "LDO"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_ldo_type
        '
        Me.Label_ldo_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_ldo_type.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_ldo_type.Location = New System.Drawing.Point(225, 57)
        Me.Label_ldo_type.Name = "Label_ldo_type"
        Me.Label_ldo_type.Size = New System.Drawing.Size(50, 13)
        Me.Label_ldo_type.TabIndex = 9
        Me.Label_ldo_type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(29, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Default Level"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.Combo_type_select)
        Me.GroupBox7.Controls.Add(Me.Label_slave)
        Me.GroupBox7.Controls.Add(Me.Label5)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.Label_ldo_type)
        Me.GroupBox7.Controls.Add(Me.Label_dd2_type)
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label_dd1_type)
        Me.GroupBox7.Controls.Add(Me.Check_addsel)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(9, 171)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(495, 78)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Common"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.Location = New System.Drawing.Point(8, 59)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(105, 26)
        Me.Button5.TabIndex = 3
        Me.Button5.Text = "DEFAULT SAVE"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label_os_platform
        '
        Me.Label_os_platform.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_os_platform.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_os_platform.Location = New System.Drawing.Point(14, 607)
        Me.Label_os_platform.Name = "Label_os_platform"
        Me.Label_os_platform.Size = New System.Drawing.Size(120, 16)
        Me.Label_os_platform.TabIndex = 13
        Me.Label_os_platform.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 595)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(55, 12)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Windows :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(410, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(98, 53)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox8.Controls.Add(Me.Button8)
        Me.GroupBox8.Controls.Add(Me.Combo_comport)
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(8, 121)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(495, 50)
        Me.GroupBox8.TabIndex = 15
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "COM PORT SELECT"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(368, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(124, 21)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "PORT SEARCH"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Combo_comport
        '
        Me.Combo_comport.FormattingEnabled = True
        Me.Combo_comport.Location = New System.Drawing.Point(72, 19)
        Me.Combo_comport.Name = "Combo_comport"
        Me.Combo_comport.Size = New System.Drawing.Size(409, 21)
        Me.Combo_comport.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Gainsboro
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(25, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 13)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "PORT:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(340, 599)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(46, 24)
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "LED"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(392, 599)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(58, 24)
        Me.Button7.TabIndex = 17
        Me.Button7.Text = "CHECK"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Label_firm_version
        '
        Me.Label_firm_version.AutoSize = True
        Me.Label_firm_version.Location = New System.Drawing.Point(225, 41)
        Me.Label_firm_version.Name = "Label_firm_version"
        Me.Label_firm_version.Size = New System.Drawing.Size(166, 12)
        Me.Label_firm_version.TabIndex = 7
        Me.Label_firm_version.Text = "Firmware : 0.00.00 (xxx,xx,xxxx)"
        Me.Label_firm_version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button_test1
        '
        Me.Button_test1.Location = New System.Drawing.Point(455, 599)
        Me.Button_test1.Name = "Button_test1"
        Me.Button_test1.Size = New System.Drawing.Size(44, 24)
        Me.Button_test1.TabIndex = 18
        Me.Button_test1.Text = "TEST"
        Me.Button_test1.UseVisualStyleBackColor = True
        Me.Button_test1.Visible = False
        '
        'Label_winbit
        '
        Me.Label_winbit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_winbit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_winbit.Location = New System.Drawing.Point(143, 607)
        Me.Label_winbit.Name = "Label_winbit"
        Me.Label_winbit.Size = New System.Drawing.Size(60, 16)
        Me.Label_winbit.TabIndex = 19
        Me.Label_winbit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(142, 596)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(68, 12)
        Me.Label26.TabIndex = 20
        Me.Label26.Text = "Application :"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(515, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label_winbit)
        Me.Controls.Add(Me.Button_test1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label_os_platform)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label_write_com)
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
        Me.Text = "MB39C031 I2C COMUNICATION"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo_ldo_level As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd2_level As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd1_level As System.Windows.Forms.ComboBox
    Friend WithEvents Check_ldo_level As System.Windows.Forms.CheckBox
    Friend WithEvents Check_dd2_level As System.Windows.Forms.CheckBox
    Friend WithEvents Check_dd1_level As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Combo_ldo_soft As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd2_soft As System.Windows.Forms.ComboBox
    Friend WithEvents Combo_dd1_soft As System.Windows.Forms.ComboBox
    Friend WithEvents Check_ldo_soft As System.Windows.Forms.CheckBox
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
    Friend WithEvents Check_ldo_on As System.Windows.Forms.CheckBox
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
    Friend WithEvents Label_write_ldo_level As System.Windows.Forms.Label
    Friend WithEvents Label_read_ldo_level As System.Windows.Forms.Label
    Friend WithEvents Label_write_dd2_level As System.Windows.Forms.Label
    Friend WithEvents Label_write_dd1_level As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd2_level As System.Windows.Forms.Label
    Friend WithEvents Label_read_dd1_level As System.Windows.Forms.Label
    Friend WithEvents Label_write_ldo_soft As System.Windows.Forms.Label
    Friend WithEvents Label_read_ldo_soft As System.Windows.Forms.Label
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
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label_slave As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label_dd1_type As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label_dd2_type As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label_ldo_type As System.Windows.Forms.Label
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
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Combo_comport As System.Windows.Forms.ComboBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Label_firm_version As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button_test1 As System.Windows.Forms.Button
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents Label_winbit As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label

End Class
