<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.Radio_check_dd1v = New System.Windows.Forms.RadioButton()
        Me.Radio_check_dd2v = New System.Windows.Forms.RadioButton()
        Me.Radio_check_dd3v = New System.Windows.Forms.RadioButton()
        Me.Radio_check_dd1s = New System.Windows.Forms.RadioButton()
        Me.Radio_check_dd2s = New System.Windows.Forms.RadioButton()
        Me.Radio_check_dd3s = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Radio_check_dd1v
        '
        Me.Radio_check_dd1v.AutoSize = True
        Me.Radio_check_dd1v.Checked = True
        Me.Radio_check_dd1v.Location = New System.Drawing.Point(28, 44)
        Me.Radio_check_dd1v.Name = "Radio_check_dd1v"
        Me.Radio_check_dd1v.Size = New System.Drawing.Size(93, 16)
        Me.Radio_check_dd1v.TabIndex = 0
        Me.Radio_check_dd1v.TabStop = True
        Me.Radio_check_dd1v.Text = "DD1電圧設定"
        Me.Radio_check_dd1v.UseVisualStyleBackColor = True
        '
        'Radio_check_dd2v
        '
        Me.Radio_check_dd2v.AutoSize = True
        Me.Radio_check_dd2v.Location = New System.Drawing.Point(139, 44)
        Me.Radio_check_dd2v.Name = "Radio_check_dd2v"
        Me.Radio_check_dd2v.Size = New System.Drawing.Size(93, 16)
        Me.Radio_check_dd2v.TabIndex = 1
        Me.Radio_check_dd2v.Text = "DD2電圧設定"
        Me.Radio_check_dd2v.UseVisualStyleBackColor = True
        '
        'Radio_check_dd3v
        '
        Me.Radio_check_dd3v.AutoSize = True
        Me.Radio_check_dd3v.Location = New System.Drawing.Point(250, 44)
        Me.Radio_check_dd3v.Name = "Radio_check_dd3v"
        Me.Radio_check_dd3v.Size = New System.Drawing.Size(93, 16)
        Me.Radio_check_dd3v.TabIndex = 2
        Me.Radio_check_dd3v.Text = "DD3電圧設定"
        Me.Radio_check_dd3v.UseVisualStyleBackColor = True
        '
        'Radio_check_dd1s
        '
        Me.Radio_check_dd1s.AutoSize = True
        Me.Radio_check_dd1s.Location = New System.Drawing.Point(28, 77)
        Me.Radio_check_dd1s.Name = "Radio_check_dd1s"
        Me.Radio_check_dd1s.Size = New System.Drawing.Size(105, 16)
        Me.Radio_check_dd1s.TabIndex = 0
        Me.Radio_check_dd1s.Text = "DD1ソフトスタート"
        Me.Radio_check_dd1s.UseVisualStyleBackColor = True
        '
        'Radio_check_dd2s
        '
        Me.Radio_check_dd2s.AutoSize = True
        Me.Radio_check_dd2s.Location = New System.Drawing.Point(139, 77)
        Me.Radio_check_dd2s.Name = "Radio_check_dd2s"
        Me.Radio_check_dd2s.Size = New System.Drawing.Size(105, 16)
        Me.Radio_check_dd2s.TabIndex = 1
        Me.Radio_check_dd2s.Text = "DD2ソフトスタート"
        Me.Radio_check_dd2s.UseVisualStyleBackColor = True
        '
        'Radio_check_dd3s
        '
        Me.Radio_check_dd3s.AutoSize = True
        Me.Radio_check_dd3s.Location = New System.Drawing.Point(250, 77)
        Me.Radio_check_dd3s.Name = "Radio_check_dd3s"
        Me.Radio_check_dd3s.Size = New System.Drawing.Size(105, 16)
        Me.Radio_check_dd3s.TabIndex = 2
        Me.Radio_check_dd3s.Text = "DD3ソフトスタート"
        Me.Radio_check_dd3s.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.OrangeRed
        Me.Button1.Location = New System.Drawing.Point(186, 9)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(93, 29)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "EXECUTE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(285, 9)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 29)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "CLOSE"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(372, 106)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Radio_check_dd3s)
        Me.Controls.Add(Me.Radio_check_dd3v)
        Me.Controls.Add(Me.Radio_check_dd2s)
        Me.Controls.Add(Me.Radio_check_dd1s)
        Me.Controls.Add(Me.Radio_check_dd2v)
        Me.Controls.Add(Me.Radio_check_dd1v)
        Me.Name = "Form3"
        Me.Text = "ボード確認"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Radio_check_dd1v As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_check_dd3v As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_check_dd2v As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_check_dd1s As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_check_dd2s As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_check_dd3s As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
