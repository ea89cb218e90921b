<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class optionss
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tyu2 = New System.Windows.Forms.RadioButton()
        Me.tyu1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.kuro = New System.Windows.Forms.RadioButton()
        Me.ao = New System.Windows.Forms.RadioButton()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(76, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.tyu2)
        Me.GroupBox2.Controls.Add(Me.tyu1)
        Me.GroupBox2.Location = New System.Drawing.Point(157, 73)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 67)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "中断"
        '
        'tyu2
        '
        Me.tyu2.AutoSize = True
        Me.tyu2.Location = New System.Drawing.Point(6, 40)
        Me.tyu2.Name = "tyu2"
        Me.tyu2.Size = New System.Drawing.Size(42, 16)
        Me.tyu2.TabIndex = 1
        Me.tyu2.Text = "なし"
        Me.tyu2.UseVisualStyleBackColor = True
        '
        'tyu1
        '
        Me.tyu1.AutoSize = True
        Me.tyu1.Checked = True
        Me.tyu1.Location = New System.Drawing.Point(6, 18)
        Me.tyu1.Name = "tyu1"
        Me.tyu1.Size = New System.Drawing.Size(41, 16)
        Me.tyu1.TabIndex = 0
        Me.tyu1.TabStop = True
        Me.tyu1.Text = "あり"
        Me.tyu1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.kuro)
        Me.GroupBox4.Controls.Add(Me.ao)
        Me.GroupBox4.Location = New System.Drawing.Point(24, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(110, 67)
        Me.GroupBox4.TabIndex = 22
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ブロックの色"
        '
        'kuro
        '
        Me.kuro.AutoSize = True
        Me.kuro.Location = New System.Drawing.Point(11, 40)
        Me.kuro.Name = "kuro"
        Me.kuro.Size = New System.Drawing.Size(35, 16)
        Me.kuro.TabIndex = 1
        Me.kuro.Text = "黒"
        Me.kuro.UseVisualStyleBackColor = True
        '
        'ao
        '
        Me.ao.AutoSize = True
        Me.ao.Checked = True
        Me.ao.Location = New System.Drawing.Point(11, 18)
        Me.ao.Name = "ao"
        Me.ao.Size = New System.Drawing.Size(35, 16)
        Me.ao.TabIndex = 0
        Me.ao.TabStop = True
        Me.ao.Text = "青"
        Me.ao.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(169, 192)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'optionss
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(326, 228)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.MaximumSize = New System.Drawing.Size(334, 262)
        Me.Name = "optionss"
        Me.Text = "オプション"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents tyu2 As System.Windows.Forms.RadioButton
    Friend WithEvents tyu1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents kuro As System.Windows.Forms.RadioButton
    Friend WithEvents ao As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
