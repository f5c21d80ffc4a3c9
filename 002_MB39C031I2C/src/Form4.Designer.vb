<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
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
        Me.Text_search_path = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Check_test_rep = New System.Windows.Forms.CheckBox()
        Me.Text_rep_wait = New System.Windows.Forms.TextBox()
        Me.Text_rep_count = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Text_search_path
        '
        Me.Text_search_path.Location = New System.Drawing.Point(9, 35)
        Me.Text_search_path.Name = "Text_search_path"
        Me.Text_search_path.Size = New System.Drawing.Size(337, 19)
        Me.Text_search_path.TabIndex = 0
        Me.Text_search_path.Text = "D:\ソフト開発\Visual Basic\MB39C031(FM3)\work"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(265, 206)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 22)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "EXECUTE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(9, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 22)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "CLOSE"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(238, 10)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(108, 22)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "FILE SEARCH"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(9, 60)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(337, 136)
        Me.ListBox1.TabIndex = 4
        '
        'Check_test_rep
        '
        Me.Check_test_rep.AutoSize = True
        Me.Check_test_rep.Location = New System.Drawing.Point(18, 215)
        Me.Check_test_rep.Name = "Check_test_rep"
        Me.Check_test_rep.Size = New System.Drawing.Size(58, 16)
        Me.Check_test_rep.TabIndex = 5
        Me.Check_test_rep.Text = "Repert"
        Me.Check_test_rep.UseVisualStyleBackColor = True
        '
        'Text_rep_wait
        '
        Me.Text_rep_wait.Location = New System.Drawing.Point(5, 15)
        Me.Text_rep_wait.Name = "Text_rep_wait"
        Me.Text_rep_wait.Size = New System.Drawing.Size(49, 19)
        Me.Text_rep_wait.TabIndex = 6
        '
        'Text_rep_count
        '
        Me.Text_rep_count.Location = New System.Drawing.Point(86, 15)
        Me.Text_rep_count.Name = "Text_rep_count"
        Me.Text_rep_count.Size = New System.Drawing.Size(45, 19)
        Me.Text_rep_count.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 12)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Wait"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Text_rep_count)
        Me.Panel1.Controls.Add(Me.Text_rep_wait)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(95, 202)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(138, 38)
        Me.Panel1.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "mS"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(91, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "cycle"
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 243)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Check_test_rep)
        Me.Controls.Add(Me.Text_search_path)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Form4"
        Me.Text = "AUTO CONTROL"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Text_search_path As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Check_test_rep As System.Windows.Forms.CheckBox
    Friend WithEvents Text_rep_wait As System.Windows.Forms.TextBox
    Friend WithEvents Text_rep_count As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
