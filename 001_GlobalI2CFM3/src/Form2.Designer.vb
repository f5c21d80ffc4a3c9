<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.Text_file_name = New System.Windows.Forms.TextBox()
        Me.Label_com = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Text_file_name
        '
        Me.Text_file_name.Location = New System.Drawing.Point(12, 12)
        Me.Text_file_name.Name = "Text_file_name"
        Me.Text_file_name.Size = New System.Drawing.Size(260, 19)
        Me.Text_file_name.TabIndex = 0
        '
        'Label_com
        '
        Me.Label_com.Location = New System.Drawing.Point(12, 40)
        Me.Label_com.Name = "Label_com"
        Me.Label_com.Size = New System.Drawing.Size(260, 16)
        Me.Label_com.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(191, 62)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Form2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 96)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label_com)
        Me.Controls.Add(Me.Text_file_name)
        Me.Name = "Form2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Text_file_name As System.Windows.Forms.TextBox
    Friend WithEvents Label_com As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
