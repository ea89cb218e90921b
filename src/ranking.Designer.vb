<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ranking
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
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Name1 = New System.Windows.Forms.Label
        Me.Name2 = New System.Windows.Forms.Label
        Me.Name3 = New System.Windows.Forms.Label
        Me.Point1 = New System.Windows.Forms.Label
        Me.Point2 = New System.Windows.Forms.Label
        Me.Point3 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button1.Location = New System.Drawing.Point(0, 215)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(289, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 27)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 27)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 27)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Georgia", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(35, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(204, 41)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "RANKING"
        '
        'Name1
        '
        Me.Name1.AutoSize = True
        Me.Name1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name1.ForeColor = System.Drawing.Color.Red
        Me.Name1.Location = New System.Drawing.Point(6, 5)
        Me.Name1.Name = "Name1"
        Me.Name1.Size = New System.Drawing.Size(73, 27)
        Me.Name1.TabIndex = 5
        Me.Name1.Tag = "4"
        Me.Name1.Text = "name"
        '
        'Name2
        '
        Me.Name2.AutoSize = True
        Me.Name2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name2.Location = New System.Drawing.Point(6, 50)
        Me.Name2.Name = "Name2"
        Me.Name2.Size = New System.Drawing.Size(73, 27)
        Me.Name2.TabIndex = 8
        Me.Name2.Tag = "4"
        Me.Name2.Text = "name"
        '
        'Name3
        '
        Me.Name3.AutoSize = True
        Me.Name3.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name3.Location = New System.Drawing.Point(6, 95)
        Me.Name3.Name = "Name3"
        Me.Name3.Size = New System.Drawing.Size(73, 27)
        Me.Name3.TabIndex = 9
        Me.Name3.Text = "name"
        '
        'Point1
        '
        Me.Point1.AutoSize = True
        Me.Point1.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Point1.ForeColor = System.Drawing.Color.Red
        Me.Point1.Location = New System.Drawing.Point(164, 8)
        Me.Point1.Name = "Point1"
        Me.Point1.Size = New System.Drawing.Size(26, 27)
        Me.Point1.TabIndex = 10
        Me.Point1.Text = "0"
        '
        'Point2
        '
        Me.Point2.AutoSize = True
        Me.Point2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Point2.Location = New System.Drawing.Point(164, 53)
        Me.Point2.Name = "Point2"
        Me.Point2.Size = New System.Drawing.Size(26, 27)
        Me.Point2.TabIndex = 11
        Me.Point2.Text = "0"
        '
        'Point3
        '
        Me.Point3.AutoSize = True
        Me.Point3.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Point3.Location = New System.Drawing.Point(164, 98)
        Me.Point3.Name = "Point3"
        Me.Point3.Size = New System.Drawing.Size(26, 27)
        Me.Point3.TabIndex = 12
        Me.Point3.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Name3)
        Me.Panel1.Controls.Add(Me.Name2)
        Me.Panel1.Controls.Add(Me.Name1)
        Me.Panel1.Location = New System.Drawing.Point(36, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(124, 133)
        Me.Panel1.TabIndex = 13
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Point3)
        Me.Panel2.Controls.Add(Me.Point2)
        Me.Panel2.Controls.Add(Me.Point1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(38, 53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(216, 143)
        Me.Panel2.TabIndex = 14
        '
        'ranking
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(289, 238)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.MaximumSize = New System.Drawing.Size(297, 272)
        Me.MinimumSize = New System.Drawing.Size(297, 272)
        Me.Name = "ranking"
        Me.Text = "ランキング"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Name1 As System.Windows.Forms.Label
    Friend WithEvents Name2 As System.Windows.Forms.Label
    Friend WithEvents Name3 As System.Windows.Forms.Label
    Friend WithEvents Point1 As System.Windows.Forms.Label
    Friend WithEvents Point2 As System.Windows.Forms.Label
    Friend WithEvents Point3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
