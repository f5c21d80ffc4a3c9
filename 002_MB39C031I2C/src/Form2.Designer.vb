<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Form がコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.Check_led102 = New System.Windows.Forms.CheckBox()
        Me.Check_led103 = New System.Windows.Forms.CheckBox()
        Me.Check_led104 = New System.Windows.Forms.CheckBox()
        Me.Check_led105 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Radio_led102 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Text_led_wait = New System.Windows.Forms.TextBox()
        Me.Text_ledrep = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Radio_led105 = New System.Windows.Forms.RadioButton()
        Me.Radio_led104 = New System.Windows.Forms.RadioButton()
        Me.Radio_led103 = New System.Windows.Forms.RadioButton()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Check_led102
        '
        Me.Check_led102.AutoSize = True
        Me.Check_led102.Location = New System.Drawing.Point(20, 29)
        Me.Check_led102.Name = "Check_led102"
        Me.Check_led102.Size = New System.Drawing.Size(63, 16)
        Me.Check_led102.TabIndex = 0
        Me.Check_led102.Text = "LED102"
        Me.Check_led102.UseVisualStyleBackColor = True
        '
        'Check_led103
        '
        Me.Check_led103.AutoSize = True
        Me.Check_led103.Location = New System.Drawing.Point(108, 29)
        Me.Check_led103.Name = "Check_led103"
        Me.Check_led103.Size = New System.Drawing.Size(63, 16)
        Me.Check_led103.TabIndex = 1
        Me.Check_led103.Text = "LED103"
        Me.Check_led103.UseVisualStyleBackColor = True
        '
        'Check_led104
        '
        Me.Check_led104.AutoSize = True
        Me.Check_led104.Location = New System.Drawing.Point(20, 51)
        Me.Check_led104.Name = "Check_led104"
        Me.Check_led104.Size = New System.Drawing.Size(63, 16)
        Me.Check_led104.TabIndex = 2
        Me.Check_led104.Text = "LED104"
        Me.Check_led104.UseVisualStyleBackColor = True
        '
        'Check_led105
        '
        Me.Check_led105.AutoSize = True
        Me.Check_led105.Location = New System.Drawing.Point(108, 51)
        Me.Check_led105.Name = "Check_led105"
        Me.Check_led105.Size = New System.Drawing.Size(63, 16)
        Me.Check_led105.TabIndex = 3
        Me.Check_led105.Text = "LED105"
        Me.Check_led105.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(150, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "LED ON = ☑"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(189, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 28)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "EXECUTE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Salmon
        Me.Button2.Location = New System.Drawing.Point(188, 45)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 22)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "CLEAR"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Radio_led102
        '
        Me.Radio_led102.AutoSize = True
        Me.Radio_led102.Location = New System.Drawing.Point(20, 21)
        Me.Radio_led102.Name = "Radio_led102"
        Me.Radio_led102.Size = New System.Drawing.Size(62, 16)
        Me.Radio_led102.TabIndex = 7
        Me.Radio_led102.TabStop = True
        Me.Radio_led102.Text = "LED102"
        Me.Radio_led102.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Check_led105)
        Me.GroupBox1.Controls.Add(Me.Check_led102)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Check_led103)
        Me.GroupBox1.Controls.Add(Me.Check_led104)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 88)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "LIGHTING"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Text_led_wait)
        Me.GroupBox2.Controls.Add(Me.Text_ledrep)
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.Radio_led105)
        Me.GroupBox2.Controls.Add(Me.Radio_led104)
        Me.GroupBox2.Controls.Add(Me.Radio_led103)
        Me.GroupBox2.Controls.Add(Me.Radio_led102)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 134)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(268, 87)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "BLINKING"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(128, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "mS"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 12)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "BLINK TIME"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(173, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "REPERT"
        '
        'Text_led_wait
        '
        Me.Text_led_wait.Location = New System.Drawing.Point(78, 62)
        Me.Text_led_wait.Name = "Text_led_wait"
        Me.Text_led_wait.Size = New System.Drawing.Size(44, 19)
        Me.Text_led_wait.TabIndex = 12
        Me.Text_led_wait.Text = "300"
        Me.Text_led_wait.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Text_ledrep
        '
        Me.Text_ledrep.Location = New System.Drawing.Point(226, 62)
        Me.Text_ledrep.Name = "Text_ledrep"
        Me.Text_ledrep.Size = New System.Drawing.Size(32, 19)
        Me.Text_ledrep.TabIndex = 12
        Me.Text_ledrep.Text = "10"
        Me.Text_ledrep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.Location = New System.Drawing.Point(186, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 28)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "EXECUTE"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Radio_led105
        '
        Me.Radio_led105.AutoSize = True
        Me.Radio_led105.Location = New System.Drawing.Point(118, 43)
        Me.Radio_led105.Name = "Radio_led105"
        Me.Radio_led105.Size = New System.Drawing.Size(62, 16)
        Me.Radio_led105.TabIndex = 10
        Me.Radio_led105.TabStop = True
        Me.Radio_led105.Text = "LED105"
        Me.Radio_led105.UseVisualStyleBackColor = True
        '
        'Radio_led104
        '
        Me.Radio_led104.AutoSize = True
        Me.Radio_led104.Location = New System.Drawing.Point(20, 43)
        Me.Radio_led104.Name = "Radio_led104"
        Me.Radio_led104.Size = New System.Drawing.Size(62, 16)
        Me.Radio_led104.TabIndex = 9
        Me.Radio_led104.TabStop = True
        Me.Radio_led104.Text = "LED104"
        Me.Radio_led104.UseVisualStyleBackColor = True
        '
        'Radio_led103
        '
        Me.Radio_led103.AutoSize = True
        Me.Radio_led103.Location = New System.Drawing.Point(118, 22)
        Me.Radio_led103.Name = "Radio_led103"
        Me.Radio_led103.Size = New System.Drawing.Size(62, 16)
        Me.Radio_led103.TabIndex = 8
        Me.Radio_led103.TabStop = True
        Me.Radio_led103.Text = "LED103"
        Me.Radio_led103.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(198, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(82, 24)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "CLOSE"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 236)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form2"
        Me.Text = "LED CONTROL"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Check_led102 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_led103 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_led104 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_led105 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Radio_led102 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Text_ledrep As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Radio_led105 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_led104 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_led103 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Text_led_wait As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
