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
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Label_word1_bin = New System.Windows.Forms.Label()
        Me.Check_word1_d0 = New System.Windows.Forms.CheckBox()
        Me.Check_word1_d4 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Check_word1_d1 = New System.Windows.Forms.CheckBox()
        Me.Check_word1_d5 = New System.Windows.Forms.CheckBox()
        Me.Check_word1_d2 = New System.Windows.Forms.CheckBox()
        Me.Check_word1_d6 = New System.Windows.Forms.CheckBox()
        Me.Check_word1_d3 = New System.Windows.Forms.CheckBox()
        Me.Check_word1_d7 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label_word1_hex = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Label_word2_bin = New System.Windows.Forms.Label()
        Me.Check_word2_d0 = New System.Windows.Forms.CheckBox()
        Me.Check_word2_d4 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Check_word2_d1 = New System.Windows.Forms.CheckBox()
        Me.Check_word2_d5 = New System.Windows.Forms.CheckBox()
        Me.Check_word2_d2 = New System.Windows.Forms.CheckBox()
        Me.Check_word2_d6 = New System.Windows.Forms.CheckBox()
        Me.Check_word2_d3 = New System.Windows.Forms.CheckBox()
        Me.Check_word2_d7 = New System.Windows.Forms.CheckBox()
        Me.Label_version = New System.Windows.Forms.Label()
        Me.Label_write_com = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Text_slave = New System.Windows.Forms.TextBox()
        Me.Label_read_slave = New System.Windows.Forms.Label()
        Me.Label_write_slave = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label_os_platform = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Combo_comport = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label_firm_version = New System.Windows.Forms.Label()
        Me.Label_word2_hex = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label_read_ack = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label_read_data = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label_slave_raddress = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label_write_ack = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label_slave_waddress = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Text_type_name = New System.Windows.Forms.TextBox()
        Me.Check_autocom = New System.Windows.Forms.CheckBox()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Text_listbox_item = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Check_setdirect = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Text_write_rep = New System.Windows.Forms.TextBox()
        Me.Check_auto_step = New System.Windows.Forms.CheckBox()
        Me.Check_debug_mode = New System.Windows.Forms.CheckBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Check_pat_file_act = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Check_log_record = New System.Windows.Forms.CheckBox()
        Me.Label_winbit = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.MediumPurple
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(8, 80)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(143, 29)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "WRITE DATA"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button2.Location = New System.Drawing.Point(439, 82)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 29)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "CLOSE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label9.Location = New System.Drawing.Point(7, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(405, 30)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Global I2C Communication Program"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Button17)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.Label_word1_bin)
        Me.GroupBox1.Controls.Add(Me.Check_word1_d0)
        Me.GroupBox1.Controls.Add(Me.Check_word1_d4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Check_word1_d1)
        Me.GroupBox1.Controls.Add(Me.Check_word1_d5)
        Me.GroupBox1.Controls.Add(Me.Check_word1_d2)
        Me.GroupBox1.Controls.Add(Me.Check_word1_d6)
        Me.GroupBox1.Controls.Add(Me.Check_word1_d3)
        Me.GroupBox1.Controls.Add(Me.Check_word1_d7)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 72)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(496, 50)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "WORD1(Register Address)"
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button17.Location = New System.Drawing.Point(440, 30)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(25, 20)
        Me.Button17.TabIndex = 11
        Me.Button17.Text = "⇓"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.Location = New System.Drawing.Point(465, 30)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(25, 20)
        Me.Button16.TabIndex = 10
        Me.Button16.Text = "⇑"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Label_word1_bin
        '
        Me.Label_word1_bin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_word1_bin.Location = New System.Drawing.Point(367, 23)
        Me.Label_word1_bin.Name = "Label_word1_bin"
        Me.Label_word1_bin.Size = New System.Drawing.Size(71, 19)
        Me.Label_word1_bin.TabIndex = 9
        Me.Label_word1_bin.Text = "00000000"
        Me.Label_word1_bin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Check_word1_d0
        '
        Me.Check_word1_d0.AutoSize = True
        Me.Check_word1_d0.Location = New System.Drawing.Point(321, 23)
        Me.Check_word1_d0.Name = "Check_word1_d0"
        Me.Check_word1_d0.Size = New System.Drawing.Size(40, 16)
        Me.Check_word1_d0.TabIndex = 7
        Me.Check_word1_d0.Text = "D0"
        Me.Check_word1_d0.UseVisualStyleBackColor = True
        '
        'Check_word1_d4
        '
        Me.Check_word1_d4.AutoSize = True
        Me.Check_word1_d4.Location = New System.Drawing.Point(152, 23)
        Me.Check_word1_d4.Name = "Check_word1_d4"
        Me.Check_word1_d4.Size = New System.Drawing.Size(40, 16)
        Me.Check_word1_d4.TabIndex = 7
        Me.Check_word1_d4.Text = "D4"
        Me.Check_word1_d4.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(387, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 11)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "BIN"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check_word1_d1
        '
        Me.Check_word1_d1.AutoSize = True
        Me.Check_word1_d1.Location = New System.Drawing.Point(275, 23)
        Me.Check_word1_d1.Name = "Check_word1_d1"
        Me.Check_word1_d1.Size = New System.Drawing.Size(40, 16)
        Me.Check_word1_d1.TabIndex = 0
        Me.Check_word1_d1.Text = "D1"
        Me.Check_word1_d1.UseVisualStyleBackColor = True
        '
        'Check_word1_d5
        '
        Me.Check_word1_d5.AutoSize = True
        Me.Check_word1_d5.Location = New System.Drawing.Point(106, 23)
        Me.Check_word1_d5.Name = "Check_word1_d5"
        Me.Check_word1_d5.Size = New System.Drawing.Size(40, 16)
        Me.Check_word1_d5.TabIndex = 0
        Me.Check_word1_d5.Text = "D5"
        Me.Check_word1_d5.UseVisualStyleBackColor = True
        '
        'Check_word1_d2
        '
        Me.Check_word1_d2.AutoSize = True
        Me.Check_word1_d2.Location = New System.Drawing.Point(235, 23)
        Me.Check_word1_d2.Name = "Check_word1_d2"
        Me.Check_word1_d2.Size = New System.Drawing.Size(40, 16)
        Me.Check_word1_d2.TabIndex = 0
        Me.Check_word1_d2.Text = "D2"
        Me.Check_word1_d2.UseVisualStyleBackColor = True
        '
        'Check_word1_d6
        '
        Me.Check_word1_d6.AutoSize = True
        Me.Check_word1_d6.Location = New System.Drawing.Point(66, 23)
        Me.Check_word1_d6.Name = "Check_word1_d6"
        Me.Check_word1_d6.Size = New System.Drawing.Size(40, 16)
        Me.Check_word1_d6.TabIndex = 0
        Me.Check_word1_d6.Text = "D6"
        Me.Check_word1_d6.UseVisualStyleBackColor = True
        '
        'Check_word1_d3
        '
        Me.Check_word1_d3.AutoSize = True
        Me.Check_word1_d3.Location = New System.Drawing.Point(193, 23)
        Me.Check_word1_d3.Name = "Check_word1_d3"
        Me.Check_word1_d3.Size = New System.Drawing.Size(40, 16)
        Me.Check_word1_d3.TabIndex = 0
        Me.Check_word1_d3.Text = "D3"
        Me.Check_word1_d3.UseVisualStyleBackColor = True
        '
        'Check_word1_d7
        '
        Me.Check_word1_d7.AutoSize = True
        Me.Check_word1_d7.Location = New System.Drawing.Point(24, 23)
        Me.Check_word1_d7.Name = "Check_word1_d7"
        Me.Check_word1_d7.Size = New System.Drawing.Size(40, 16)
        Me.Check_word1_d7.TabIndex = 0
        Me.Check_word1_d7.Text = "D7"
        Me.Check_word1_d7.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button4.Location = New System.Drawing.Point(441, 8)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(49, 20)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "ZERO"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label_word1_hex
        '
        Me.Label_word1_hex.BackColor = System.Drawing.Color.White
        Me.Label_word1_hex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_word1_hex.Location = New System.Drawing.Point(121, 24)
        Me.Label_word1_hex.Name = "Label_word1_hex"
        Me.Label_word1_hex.Size = New System.Drawing.Size(45, 19)
        Me.Label_word1_hex.TabIndex = 8
        Me.Label_word1_hex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Button18)
        Me.GroupBox2.Controls.Add(Me.Button13)
        Me.GroupBox2.Controls.Add(Me.Button19)
        Me.GroupBox2.Controls.Add(Me.Label_word2_bin)
        Me.GroupBox2.Controls.Add(Me.Check_word2_d0)
        Me.GroupBox2.Controls.Add(Me.Check_word2_d4)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Check_word2_d1)
        Me.GroupBox2.Controls.Add(Me.Check_word2_d5)
        Me.GroupBox2.Controls.Add(Me.Check_word2_d2)
        Me.GroupBox2.Controls.Add(Me.Check_word2_d6)
        Me.GroupBox2.Controls.Add(Me.Check_word2_d3)
        Me.GroupBox2.Controls.Add(Me.Check_word2_d7)
        Me.GroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 124)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(497, 50)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "WORD2(Write Data)"
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button18.Location = New System.Drawing.Point(444, 29)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(25, 20)
        Me.Button18.TabIndex = 13
        Me.Button18.Text = "⇓"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button13.Location = New System.Drawing.Point(445, 9)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(49, 20)
        Me.Button13.TabIndex = 31
        Me.Button13.Text = "ZERO"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button19.Location = New System.Drawing.Point(469, 29)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(25, 20)
        Me.Button19.TabIndex = 12
        Me.Button19.Text = "⇑"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Label_word2_bin
        '
        Me.Label_word2_bin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_word2_bin.Location = New System.Drawing.Point(368, 21)
        Me.Label_word2_bin.Name = "Label_word2_bin"
        Me.Label_word2_bin.Size = New System.Drawing.Size(71, 19)
        Me.Label_word2_bin.TabIndex = 21
        Me.Label_word2_bin.Text = "00000000"
        Me.Label_word2_bin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Check_word2_d0
        '
        Me.Check_word2_d0.AutoSize = True
        Me.Check_word2_d0.Location = New System.Drawing.Point(322, 21)
        Me.Check_word2_d0.Name = "Check_word2_d0"
        Me.Check_word2_d0.Size = New System.Drawing.Size(40, 16)
        Me.Check_word2_d0.TabIndex = 16
        Me.Check_word2_d0.Text = "D0"
        Me.Check_word2_d0.UseVisualStyleBackColor = True
        '
        'Check_word2_d4
        '
        Me.Check_word2_d4.AutoSize = True
        Me.Check_word2_d4.Location = New System.Drawing.Point(153, 21)
        Me.Check_word2_d4.Name = "Check_word2_d4"
        Me.Check_word2_d4.Size = New System.Drawing.Size(40, 16)
        Me.Check_word2_d4.TabIndex = 17
        Me.Check_word2_d4.Text = "D4"
        Me.Check_word2_d4.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(388, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 11)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "BIN"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check_word2_d1
        '
        Me.Check_word2_d1.AutoSize = True
        Me.Check_word2_d1.Location = New System.Drawing.Point(276, 21)
        Me.Check_word2_d1.Name = "Check_word2_d1"
        Me.Check_word2_d1.Size = New System.Drawing.Size(40, 16)
        Me.Check_word2_d1.TabIndex = 10
        Me.Check_word2_d1.Text = "D1"
        Me.Check_word2_d1.UseVisualStyleBackColor = True
        '
        'Check_word2_d5
        '
        Me.Check_word2_d5.AutoSize = True
        Me.Check_word2_d5.Location = New System.Drawing.Point(107, 21)
        Me.Check_word2_d5.Name = "Check_word2_d5"
        Me.Check_word2_d5.Size = New System.Drawing.Size(40, 16)
        Me.Check_word2_d5.TabIndex = 11
        Me.Check_word2_d5.Text = "D5"
        Me.Check_word2_d5.UseVisualStyleBackColor = True
        '
        'Check_word2_d2
        '
        Me.Check_word2_d2.AutoSize = True
        Me.Check_word2_d2.Location = New System.Drawing.Point(236, 21)
        Me.Check_word2_d2.Name = "Check_word2_d2"
        Me.Check_word2_d2.Size = New System.Drawing.Size(40, 16)
        Me.Check_word2_d2.TabIndex = 12
        Me.Check_word2_d2.Text = "D2"
        Me.Check_word2_d2.UseVisualStyleBackColor = True
        '
        'Check_word2_d6
        '
        Me.Check_word2_d6.AutoSize = True
        Me.Check_word2_d6.Location = New System.Drawing.Point(67, 21)
        Me.Check_word2_d6.Name = "Check_word2_d6"
        Me.Check_word2_d6.Size = New System.Drawing.Size(40, 16)
        Me.Check_word2_d6.TabIndex = 13
        Me.Check_word2_d6.Text = "D6"
        Me.Check_word2_d6.UseVisualStyleBackColor = True
        '
        'Check_word2_d3
        '
        Me.Check_word2_d3.AutoSize = True
        Me.Check_word2_d3.Location = New System.Drawing.Point(194, 21)
        Me.Check_word2_d3.Name = "Check_word2_d3"
        Me.Check_word2_d3.Size = New System.Drawing.Size(40, 16)
        Me.Check_word2_d3.TabIndex = 14
        Me.Check_word2_d3.Text = "D3"
        Me.Check_word2_d3.UseVisualStyleBackColor = True
        '
        'Check_word2_d7
        '
        Me.Check_word2_d7.AutoSize = True
        Me.Check_word2_d7.Location = New System.Drawing.Point(25, 21)
        Me.Check_word2_d7.Name = "Check_word2_d7"
        Me.Check_word2_d7.Size = New System.Drawing.Size(40, 16)
        Me.Check_word2_d7.TabIndex = 15
        Me.Check_word2_d7.Text = "D7"
        Me.Check_word2_d7.UseVisualStyleBackColor = True
        '
        'Label_version
        '
        Me.Label_version.AutoSize = True
        Me.Label_version.Location = New System.Drawing.Point(39, 41)
        Me.Label_version.Name = "Label_version"
        Me.Label_version.Size = New System.Drawing.Size(164, 12)
        Me.Label_version.TabIndex = 7
        Me.Label_version.Text = "Software : 0.00.00 (xxx,xx,xxxx)"
        Me.Label_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_write_com
        '
        Me.Label_write_com.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_com.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_write_com.Location = New System.Drawing.Point(8, 57)
        Me.Label_write_com.Name = "Label_write_com"
        Me.Label_write_com.Size = New System.Drawing.Size(299, 19)
        Me.Label_write_com.TabIndex = 7
        Me.Label_write_com.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox7.Controls.Add(Me.Text_slave)
        Me.GroupBox7.Controls.Add(Me.Label_read_slave)
        Me.GroupBox7.Controls.Add(Me.Label_write_slave)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(240, 18)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(261, 52)
        Me.GroupBox7.TabIndex = 10
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "SLAVE ADDRESS [WRITE ADDRESS]"
        '
        'Text_slave
        '
        Me.Text_slave.Location = New System.Drawing.Point(9, 29)
        Me.Text_slave.Name = "Text_slave"
        Me.Text_slave.Size = New System.Drawing.Size(80, 20)
        Me.Text_slave.TabIndex = 12
        Me.Text_slave.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_read_slave
        '
        Me.Label_read_slave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_slave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_read_slave.Location = New System.Drawing.Point(176, 31)
        Me.Label_read_slave.Name = "Label_read_slave"
        Me.Label_read_slave.Size = New System.Drawing.Size(78, 18)
        Me.Label_read_slave.TabIndex = 9
        Me.Label_read_slave.Text = "00000001"
        Me.Label_read_slave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_write_slave
        '
        Me.Label_write_slave.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_slave.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_write_slave.Location = New System.Drawing.Point(95, 31)
        Me.Label_write_slave.Name = "Label_write_slave"
        Me.Label_write_slave.Size = New System.Drawing.Size(78, 18)
        Me.Label_write_slave.TabIndex = 9
        Me.Label_write_slave.Text = "00000000"
        Me.Label_write_slave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(184, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 11)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Read Mode"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(99, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 11)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Write Mode"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 11)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "HEX (8bit)"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_os_platform
        '
        Me.Label_os_platform.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_os_platform.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_os_platform.Location = New System.Drawing.Point(13, 560)
        Me.Label_os_platform.Name = "Label_os_platform"
        Me.Label_os_platform.Size = New System.Drawing.Size(111, 18)
        Me.Label_os_platform.TabIndex = 13
        Me.Label_os_platform.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 548)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(55, 12)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Windows :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(418, 5)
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
        Me.GroupBox8.Location = New System.Drawing.Point(8, 115)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(508, 39)
        Me.GroupBox8.TabIndex = 15
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "COM PORT SELECT"
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button8.Location = New System.Drawing.Point(388, -1)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(105, 18)
        Me.Button8.TabIndex = 8
        Me.Button8.Text = "PORT SEARCH"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Combo_comport
        '
        Me.Combo_comport.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Combo_comport.FormattingEnabled = True
        Me.Combo_comport.Location = New System.Drawing.Point(72, 14)
        Me.Combo_comport.Name = "Combo_comport"
        Me.Combo_comport.Size = New System.Drawing.Size(409, 20)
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
        'Label_firm_version
        '
        Me.Label_firm_version.AutoSize = True
        Me.Label_firm_version.Location = New System.Drawing.Point(224, 41)
        Me.Label_firm_version.Name = "Label_firm_version"
        Me.Label_firm_version.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label_firm_version.Size = New System.Drawing.Size(166, 12)
        Me.Label_firm_version.TabIndex = 7
        Me.Label_firm_version.Text = "Firmware : 0.00.00 (xxx,xx,xxxx)"
        Me.Label_firm_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_word2_hex
        '
        Me.Label_word2_hex.BackColor = System.Drawing.Color.White
        Me.Label_word2_hex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_word2_hex.Location = New System.Drawing.Point(167, 24)
        Me.Label_word2_hex.Name = "Label_word2_hex"
        Me.Label_word2_hex.Size = New System.Drawing.Size(41, 19)
        Me.Label_word2_hex.TabIndex = 20
        Me.Label_word2_hex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label_word2_hex)
        Me.GroupBox3.Controls.Add(Me.Label_word1_hex)
        Me.GroupBox3.Controls.Add(Me.Label_read_ack)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label_read_data)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label_slave_raddress)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label_write_ack)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label_slave_waddress)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 341)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(497, 52)
        Me.GroupBox3.TabIndex = 22
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "COMMUNICATION RESULT DATA"
        '
        'Label_read_ack
        '
        Me.Label_read_ack.BackColor = System.Drawing.Color.White
        Me.Label_read_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_ack.Location = New System.Drawing.Point(414, 24)
        Me.Label_read_ack.Name = "Label_read_ack"
        Me.Label_read_ack.Size = New System.Drawing.Size(30, 19)
        Me.Label_read_ack.TabIndex = 36
        Me.Label_read_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(417, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 11)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "ack"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_read_data
        '
        Me.Label_read_data.BackColor = System.Drawing.Color.White
        Me.Label_read_data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_read_data.Location = New System.Drawing.Point(367, 24)
        Me.Label_read_data.Name = "Label_read_data"
        Me.Label_read_data.Size = New System.Drawing.Size(46, 19)
        Me.Label_read_data.TabIndex = 34
        Me.Label_read_data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(373, 13)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 11)
        Me.Label28.TabIndex = 33
        Me.Label28.Text = "data"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_slave_raddress
        '
        Me.Label_slave_raddress.BackColor = System.Drawing.Color.White
        Me.Label_slave_raddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_slave_raddress.Location = New System.Drawing.Point(320, 24)
        Me.Label_slave_raddress.Name = "Label_slave_raddress"
        Me.Label_slave_raddress.Size = New System.Drawing.Size(46, 19)
        Me.Label_slave_raddress.TabIndex = 30
        Me.Label_slave_raddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(278, 28)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(36, 11)
        Me.Label32.TabIndex = 29
        Me.Label32.Text = "READ"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(326, 13)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 11)
        Me.Label33.TabIndex = 28
        Me.Label33.Text = "slave"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_write_ack
        '
        Me.Label_write_ack.BackColor = System.Drawing.Color.White
        Me.Label_write_ack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_write_ack.Location = New System.Drawing.Point(214, 24)
        Me.Label_write_ack.Name = "Label_write_ack"
        Me.Label_write_ack.Size = New System.Drawing.Size(30, 19)
        Me.Label_write_ack.TabIndex = 27
        Me.Label_write_ack.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(217, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 11)
        Me.Label20.TabIndex = 26
        Me.Label20.Text = "ack"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(173, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 11)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "data"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(119, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 11)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "register"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label_slave_waddress
        '
        Me.Label_slave_waddress.BackColor = System.Drawing.Color.White
        Me.Label_slave_waddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_slave_waddress.Location = New System.Drawing.Point(72, 24)
        Me.Label_slave_waddress.Name = "Label_slave_waddress"
        Me.Label_slave_waddress.Size = New System.Drawing.Size(46, 19)
        Me.Label_slave_waddress.TabIndex = 21
        Me.Label_slave_waddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(22, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 11)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "WRITE"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(78, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 11)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "slave"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.Honeydew
        Me.ListBox1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(5, 423)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(230, 121)
        Me.ListBox1.TabIndex = 23
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(6, 16)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(64, 22)
        Me.Button6.TabIndex = 24
        Me.Button6.Text = "SET"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button7.Location = New System.Drawing.Point(6, 77)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(64, 22)
        Me.Button7.TabIndex = 25
        Me.Button7.Text = "⇑"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button9.Location = New System.Drawing.Point(6, 101)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(64, 22)
        Me.Button9.TabIndex = 26
        Me.Button9.Text = "⇓"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.DarkSalmon
        Me.GroupBox4.Controls.Add(Me.Text_type_name)
        Me.GroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 18)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(229, 52)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "TYPE"
        '
        'Text_type_name
        '
        Me.Text_type_name.Location = New System.Drawing.Point(23, 20)
        Me.Text_type_name.Name = "Text_type_name"
        Me.Text_type_name.Size = New System.Drawing.Size(185, 20)
        Me.Text_type_name.TabIndex = 12
        Me.Text_type_name.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_autocom
        '
        Me.Check_autocom.Location = New System.Drawing.Point(157, 86)
        Me.Check_autocom.Name = "Check_autocom"
        Me.Check_autocom.Size = New System.Drawing.Size(115, 29)
        Me.Check_autocom.TabIndex = 27
        Me.Check_autocom.Text = "Auto Communication"
        Me.Check_autocom.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(151, 399)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(42, 22)
        Me.Button10.TabIndex = 28
        Me.Button10.Text = "DEL"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(109, 399)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(42, 22)
        Me.Button11.TabIndex = 28
        Me.Button11.Text = "ADD"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Text_listbox_item
        '
        Me.Text_listbox_item.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Text_listbox_item.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Text_listbox_item.Location = New System.Drawing.Point(5, 401)
        Me.Text_listbox_item.Name = "Text_listbox_item"
        Me.Text_listbox_item.Size = New System.Drawing.Size(98, 20)
        Me.Text_listbox_item.TabIndex = 12
        Me.Text_listbox_item.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(256, 399)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 22)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "SAVE"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(317, 399)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(54, 22)
        Me.Button12.TabIndex = 30
        Me.Button12.Text = "LOAD"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Check_setdirect
        '
        Me.Check_setdirect.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check_setdirect.Location = New System.Drawing.Point(9, 38)
        Me.Check_setdirect.Name = "Check_setdirect"
        Me.Check_setdirect.Size = New System.Drawing.Size(67, 33)
        Me.Check_setdirect.TabIndex = 31
        Me.Check_setdirect.Text = "Direct Select"
        Me.Check_setdirect.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.GreenYellow
        Me.GroupBox5.Controls.Add(Me.GroupBox4)
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.GroupBox1)
        Me.GroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(7, 158)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(509, 180)
        Me.GroupBox5.TabIndex = 32
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "WRITE DATA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(327, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 21)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Internal Use Only"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(367, 566)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Programed by T.Quasatia"
        Me.Label2.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Button6)
        Me.GroupBox6.Controls.Add(Me.Button7)
        Me.GroupBox6.Controls.Add(Me.Check_setdirect)
        Me.GroupBox6.Controls.Add(Me.Button9)
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox6.Location = New System.Drawing.Point(235, 423)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(74, 124)
        Me.GroupBox6.TabIndex = 33
        Me.GroupBox6.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(271, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 11)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Repeat"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Text_write_rep
        '
        Me.Text_write_rep.Location = New System.Drawing.Point(317, 91)
        Me.Text_write_rep.Name = "Text_write_rep"
        Me.Text_write_rep.Size = New System.Drawing.Size(42, 19)
        Me.Text_write_rep.TabIndex = 12
        Me.Text_write_rep.Text = "1"
        Me.Text_write_rep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Check_auto_step
        '
        Me.Check_auto_step.AutoSize = True
        Me.Check_auto_step.Location = New System.Drawing.Point(367, 94)
        Me.Check_auto_step.Name = "Check_auto_step"
        Me.Check_auto_step.Size = New System.Drawing.Size(52, 16)
        Me.Check_auto_step.TabIndex = 34
        Me.Check_auto_step.Text = "STEP"
        Me.Check_auto_step.UseVisualStyleBackColor = True
        '
        'Check_debug_mode
        '
        Me.Check_debug_mode.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check_debug_mode.ForeColor = System.Drawing.Color.ForestGreen
        Me.Check_debug_mode.Location = New System.Drawing.Point(367, 546)
        Me.Check_debug_mode.Name = "Check_debug_mode"
        Me.Check_debug_mode.Size = New System.Drawing.Size(114, 20)
        Me.Check_debug_mode.TabIndex = 35
        Me.Check_debug_mode.Text = "DEBUG MODE"
        Me.Check_debug_mode.UseVisualStyleBackColor = True
        Me.Check_debug_mode.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.LavenderBlush
        Me.ListBox2.Enabled = False
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 12
        Me.ListBox2.Location = New System.Drawing.Point(315, 444)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(129, 100)
        Me.ListBox2.TabIndex = 36
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(333, 430)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 11)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Pattern Folder"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Check_pat_file_act
        '
        Me.Check_pat_file_act.AutoSize = True
        Me.Check_pat_file_act.Location = New System.Drawing.Point(450, 450)
        Me.Check_pat_file_act.Name = "Check_pat_file_act"
        Me.Check_pat_file_act.Size = New System.Drawing.Size(57, 16)
        Me.Check_pat_file_act.TabIndex = 38
        Me.Check_pat_file_act.Text = "Active"
        Me.Check_pat_file_act.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button5.Location = New System.Drawing.Point(446, 498)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 22)
        Me.Button5.TabIndex = 32
        Me.Button5.Text = "⇑"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button14.Location = New System.Drawing.Point(446, 522)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(64, 22)
        Me.Button14.TabIndex = 33
        Me.Button14.Text = "⇓"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(446, 472)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(64, 22)
        Me.Button15.TabIndex = 32
        Me.Button15.Text = "ReLOAD"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(193, 399)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(42, 22)
        Me.Button20.TabIndex = 39
        Me.Button20.Text = "CLR"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Check_log_record
        '
        Me.Check_log_record.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Check_log_record.ForeColor = System.Drawing.Color.Blue
        Me.Check_log_record.Location = New System.Drawing.Point(385, 399)
        Me.Check_log_record.Name = "Check_log_record"
        Me.Check_log_record.Size = New System.Drawing.Size(114, 25)
        Me.Check_log_record.TabIndex = 40
        Me.Check_log_record.Text = "LOG RECORD"
        Me.Check_log_record.UseVisualStyleBackColor = True
        Me.Check_log_record.Visible = False
        '
        'Label_winbit
        '
        Me.Label_winbit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label_winbit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_winbit.Location = New System.Drawing.Point(133, 560)
        Me.Label_winbit.Name = "Label_winbit"
        Me.Label_winbit.Size = New System.Drawing.Size(54, 18)
        Me.Label_winbit.TabIndex = 41
        Me.Label_winbit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(131, 546)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 12)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Application :"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(518, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label_winbit)
        Me.Controls.Add(Me.Check_log_record)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Check_pat_file_act)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.Check_debug_mode)
        Me.Controls.Add(Me.Check_auto_step)
        Me.Controls.Add(Me.Text_write_rep)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Text_listbox_item)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Check_autocom)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label_os_platform)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label_write_com)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label_firm_version)
        Me.Controls.Add(Me.Label_version)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GLOBAL I2C COMMUNICATION"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Check_word1_d5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word1_d6 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word1_d7 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label_version As System.Windows.Forms.Label
    Friend WithEvents Label_write_com As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_os_platform As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Combo_comport As System.Windows.Forms.ComboBox
    Friend WithEvents Label_firm_version As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Check_word1_d4 As System.Windows.Forms.CheckBox
    Friend WithEvents Text_slave As System.Windows.Forms.TextBox
    Friend WithEvents Label_read_slave As System.Windows.Forms.Label
    Friend WithEvents Label_write_slave As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Check_word1_d0 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word1_d1 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word1_d2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word1_d3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label_word1_hex As System.Windows.Forms.Label
    Friend WithEvents Label_word1_bin As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_word2_hex As System.Windows.Forms.Label
    Friend WithEvents Label_word2_bin As System.Windows.Forms.Label
    Friend WithEvents Check_word2_d0 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word2_d4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Check_word2_d1 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word2_d5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word2_d2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word2_d6 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word2_d3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_word2_d7 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_slave_waddress As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label_read_ack As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label_read_data As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label_slave_raddress As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label_write_ack As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Text_type_name As System.Windows.Forms.TextBox
    Friend WithEvents Check_autocom As System.Windows.Forms.CheckBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Text_listbox_item As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Check_setdirect As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Text_write_rep As System.Windows.Forms.TextBox
    Friend WithEvents Check_auto_step As System.Windows.Forms.CheckBox
    Friend WithEvents Check_debug_mode As System.Windows.Forms.CheckBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Check_pat_file_act As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Check_log_record As System.Windows.Forms.CheckBox
    Friend WithEvents Label_winbit As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort


End Class
