<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Bstart = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel = New System.Windows.Forms.Panel
        Me.L2 = New System.Windows.Forms.Label
        Me.L = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btyu = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ゲームToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.スタートSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ランキングRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.オプションOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.終了XToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Label2 = New System.Windows.Forms.Label
        Me.Ltime = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Lkazu = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Lhayasa = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        Me.Panel.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Bstart
        '
        Me.Bstart.Location = New System.Drawing.Point(283, 45)
        Me.Bstart.Name = "Bstart"
        Me.Bstart.Size = New System.Drawing.Size(75, 23)
        Me.Bstart.TabIndex = 1
        Me.Bstart.Text = "スタート"
        Me.Bstart.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(96, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Panel)
        Me.Panel2.Location = New System.Drawing.Point(12, 36)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(262, 421)
        Me.Panel2.TabIndex = 2
        '
        'Panel
        '
        Me.Panel.BackColor = System.Drawing.Color.Black
        Me.Panel.BackgroundImage = My.Resources.Resources.waku2
        Me.Panel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel.Controls.Add(Me.L2)
        Me.Panel.Controls.Add(Me.L)
        Me.Panel.Location = New System.Drawing.Point(7, 7)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(245, 405)
        Me.Panel.TabIndex = 0
        '
        'L2
        '
        Me.L2.AutoSize = True
        Me.L2.Font = New System.Drawing.Font("Impact", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.L2.Location = New System.Drawing.Point(-6, 163)
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(252, 60)
        Me.L2.TabIndex = 1
        Me.L2.Text = "GAME CLEAR"
        Me.L2.Visible = False
        '
        'L
        '
        Me.L.AutoSize = True
        Me.L.Font = New System.Drawing.Font("Impact", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L.ForeColor = System.Drawing.Color.Blue
        Me.L.Location = New System.Drawing.Point(3, 163)
        Me.L.Name = "L"
        Me.L.Size = New System.Drawing.Size(233, 60)
        Me.L.TabIndex = 0
        Me.L.Text = "GAME OVER"
        Me.L.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "時間"
        '
        'Btyu
        '
        Me.Btyu.Enabled = False
        Me.Btyu.Location = New System.Drawing.Point(283, 82)
        Me.Btyu.Name = "Btyu"
        Me.Btyu.Size = New System.Drawing.Size(75, 23)
        Me.Btyu.TabIndex = 5
        Me.Btyu.Text = "中断"
        Me.Btyu.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ゲームToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(385, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ゲームToolStripMenuItem
        '
        Me.ゲームToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.スタートSToolStripMenuItem, Me.ランキングRToolStripMenuItem, Me.オプションOToolStripMenuItem, Me.ToolStripSeparator1, Me.終了XToolStripMenuItem})
        Me.ゲームToolStripMenuItem.Name = "ゲームToolStripMenuItem"
        Me.ゲームToolStripMenuItem.Size = New System.Drawing.Size(63, 20)
        Me.ゲームToolStripMenuItem.Text = "ゲーム(&G)"
        '
        'スタートSToolStripMenuItem
        '
        Me.スタートSToolStripMenuItem.Name = "スタートSToolStripMenuItem"
        Me.スタートSToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.スタートSToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.スタートSToolStripMenuItem.Text = "スタート(&S)"
        '
        'ランキングRToolStripMenuItem
        '
        Me.ランキングRToolStripMenuItem.Name = "ランキングRToolStripMenuItem"
        Me.ランキングRToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.ランキングRToolStripMenuItem.Text = "ランキング(&R)"
        '
        'オプションOToolStripMenuItem
        '
        Me.オプションOToolStripMenuItem.Name = "オプションOToolStripMenuItem"
        Me.オプションOToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.オプションOToolStripMenuItem.Text = "オプション(&O)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(135, 6)
        '
        '終了XToolStripMenuItem
        '
        Me.終了XToolStripMenuItem.Name = "終了XToolStripMenuItem"
        Me.終了XToolStripMenuItem.Size = New System.Drawing.Size(138, 22)
        Me.終了XToolStripMenuItem.Text = "終了(&X)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "ブロックの数"
        '
        'Ltime
        '
        Me.Ltime.AutoSize = True
        Me.Ltime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ltime.Location = New System.Drawing.Point(4, 2)
        Me.Ltime.Name = "Ltime"
        Me.Ltime.Size = New System.Drawing.Size(15, 16)
        Me.Ltime.TabIndex = 9
        Me.Ltime.Text = "0"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(402, 269)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(16, 19)
        Me.TextBox1.TabIndex = 11
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Ltime)
        Me.Panel1.Location = New System.Drawing.Point(4, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(72, 23)
        Me.Panel1.TabIndex = 13
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Lkazu)
        Me.Panel3.Location = New System.Drawing.Point(5, 78)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(72, 23)
        Me.Panel3.TabIndex = 14
        '
        'Lkazu
        '
        Me.Lkazu.AutoSize = True
        Me.Lkazu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lkazu.Location = New System.Drawing.Point(4, 2)
        Me.Lkazu.Name = "Lkazu"
        Me.Lkazu.Size = New System.Drawing.Size(15, 16)
        Me.Lkazu.TabIndex = 9
        Me.Lkazu.Text = "4"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Location = New System.Drawing.Point(283, 132)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(86, 169)
        Me.Panel4.TabIndex = 15
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Lhayasa)
        Me.Panel5.Location = New System.Drawing.Point(5, 134)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(72, 23)
        Me.Panel5.TabIndex = 15
        '
        'Lhayasa
        '
        Me.Lhayasa.AutoSize = True
        Me.Lhayasa.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lhayasa.Location = New System.Drawing.Point(4, 2)
        Me.Lhayasa.Name = "Lhayasa"
        Me.Lhayasa.Size = New System.Drawing.Size(31, 16)
        Me.Lhayasa.TabIndex = 9
        Me.Lhayasa.Text = "Lv 1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 12)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "速さ"
        '
        'Form1
        '
        Me.AcceptButton = Me.Bstart
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(385, 472)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Btyu)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Bstart)
        Me.Controls.Add(Me.MenuStrip1)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximumSize = New System.Drawing.Size(393, 506)
        Me.MinimumSize = New System.Drawing.Size(393, 506)
        Me.Name = "Form1"
        Me.Text = "くねくねっちょ"
        Me.Panel2.ResumeLayout(False)
        Me.Panel.ResumeLayout(False)
        Me.Panel.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel As System.Windows.Forms.Panel
    Friend WithEvents Bstart As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btyu As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ゲームToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents スタートSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ランキングRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents オプションOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 終了XToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ltime As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Lkazu As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents L As System.Windows.Forms.Label
    Friend WithEvents L2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Lhayasa As System.Windows.Forms.Label

End Class
