<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_tr5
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
        Me.NUN1 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.CK2 = New System.Windows.Forms.CheckBox()
        Me.CmdU = New System.Windows.Forms.Button()
        Me.CmdX = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LN2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LN1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OP5 = New System.Windows.Forms.RadioButton()
        Me.CmdY = New System.Windows.Forms.Button()
        Me.CK3 = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OP6 = New System.Windows.Forms.RadioButton()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'NUN1
        '
        Me.NUN1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NUN1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUN1.Location = New System.Drawing.Point(109, 255)
        Me.NUN1.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NUN1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUN1.Name = "NUN1"
        Me.NUN1.Size = New System.Drawing.Size(40, 22)
        Me.NUN1.TabIndex = 7
        Me.NUN1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NUN1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 257)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "当落表示"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(178, 257)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 15)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "ディスプレイモード時の当り/ハズレの静止時間。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 15)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "出荷時設定"
        '
        'CK1
        '
        Me.CK1.AutoSize = True
        Me.CK1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK1.Location = New System.Drawing.Point(17, 94)
        Me.CK1.Name = "CK1"
        Me.CK1.Size = New System.Drawing.Size(86, 19)
        Me.CK1.TabIndex = 0
        Me.CK1.Text = "実行ロック"
        Me.ToolTip1.SetToolTip(Me.CK1, "出荷時設定の実行ロックを解除します。")
        Me.CK1.UseVisualStyleBackColor = True
        '
        'CK2
        '
        Me.CK2.AutoSize = True
        Me.CK2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK2.Location = New System.Drawing.Point(15, 305)
        Me.CK2.Name = "CK2"
        Me.CK2.Size = New System.Drawing.Size(86, 19)
        Me.CK2.TabIndex = 1
        Me.CK2.Text = "実行ロック"
        Me.ToolTip1.SetToolTip(Me.CK2, "動作モード設定の実行ロックを解除します。")
        Me.CK2.UseVisualStyleBackColor = True
        '
        'CmdU
        '
        Me.CmdU.Enabled = False
        Me.CmdU.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdU.Location = New System.Drawing.Point(447, 90)
        Me.CmdU.Name = "CmdU"
        Me.CmdU.Size = New System.Drawing.Size(88, 25)
        Me.CmdU.TabIndex = 2
        Me.CmdU.Text = "実行(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdU, "すべての設定を出荷時に戻します。")
        Me.CmdU.UseVisualStyleBackColor = True
        '
        'CmdX
        '
        Me.CmdX.Enabled = False
        Me.CmdX.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdX.Location = New System.Drawing.Point(445, 305)
        Me.CmdX.Name = "CmdX"
        Me.CmdX.Size = New System.Drawing.Size(88, 25)
        Me.CmdX.TabIndex = 3
        Me.CmdX.Text = "実行(&X)"
        Me.ToolTip1.SetToolTip(Me.CmdX, "動作モードの設定を登録します。")
        Me.CmdX.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(504, 15)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "すべての設定をインストール時の設定に戻して、システムの再セットアップを実施します。"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LN2, Me.LN1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(544, 500)
        Me.ShapeContainer1.TabIndex = 50
        Me.ShapeContainer1.TabStop = False
        '
        'LN2
        '
        Me.LN2.Name = "LN2"
        Me.LN2.X1 = 18
        Me.LN2.X2 = 536
        Me.LN2.Y1 = 346
        Me.LN2.Y2 = 346
        '
        'LN1
        '
        Me.LN1.Name = "LN1"
        Me.LN1.X1 = 11
        Me.LN1.X2 = 538
        Me.LN1.Y1 = 127
        Me.LN1.Y2 = 127
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 15)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "動作モード設定"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP3)
        Me.GroupBox1.Controls.Add(Me.OP2)
        Me.GroupBox1.Controls.Add(Me.OP1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 178)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(388, 47)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(226, 16)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(142, 19)
        Me.OP3.TabIndex = 6
        Me.OP3.TabStop = True
        Me.OP3.Text = "ディスプレイ(リピート)"
        Me.ToolTip1.SetToolTip(Me.OP3, "ディスプレイモードをリピートします。")
        Me.OP3.UseVisualStyleBackColor = True
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(116, 16)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(89, 19)
        Me.OP2.TabIndex = 5
        Me.OP2.TabStop = True
        Me.OP2.Text = "ディスプレイ"
        Me.ToolTip1.SetToolTip(Me.OP2, "ディスプレイモードです。")
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(26, 16)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(55, 19)
        Me.OP1.TabIndex = 4
        Me.OP1.TabStop = True
        Me.OP1.Text = "抽選"
        Me.ToolTip1.SetToolTip(Me.OP1, "通常の抽選モードです。")
        Me.OP1.UseVisualStyleBackColor = True
        '
        'OP5
        '
        Me.OP5.AutoSize = True
        Me.OP5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP5.Location = New System.Drawing.Point(116, 16)
        Me.OP5.Name = "OP5"
        Me.OP5.Size = New System.Drawing.Size(65, 19)
        Me.OP5.TabIndex = 5
        Me.OP5.TabStop = True
        Me.OP5.Text = "チェック"
        Me.ToolTip1.SetToolTip(Me.OP5, "ディスプレイモードです。")
        Me.OP5.UseVisualStyleBackColor = True
        '
        'CmdY
        '
        Me.CmdY.Enabled = False
        Me.CmdY.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdY.Location = New System.Drawing.Point(447, 466)
        Me.CmdY.Name = "CmdY"
        Me.CmdY.Size = New System.Drawing.Size(88, 25)
        Me.CmdY.TabIndex = 56
        Me.CmdY.Text = "実行(&Y)"
        Me.ToolTip1.SetToolTip(Me.CmdY, "カスタマイズモードの設定を登録します。")
        Me.CmdY.UseVisualStyleBackColor = True
        '
        'CK3
        '
        Me.CK3.AutoSize = True
        Me.CK3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CK3.Location = New System.Drawing.Point(17, 470)
        Me.CK3.Name = "CK3"
        Me.CK3.Size = New System.Drawing.Size(86, 19)
        Me.CK3.TabIndex = 55
        Me.CK3.Text = "実行ロック"
        Me.ToolTip1.SetToolTip(Me.CK3, "動作モード設定の実行ロックを解除します。")
        Me.CK3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 369)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(346, 15)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "カスタマイズモード設定　(カスタマイズユーザ用の専用機能)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OP6)
        Me.GroupBox2.Controls.Add(Me.OP5)
        Me.GroupBox2.Controls.Add(Me.OP4)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 399)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 47)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        '
        'OP6
        '
        Me.OP6.AutoSize = True
        Me.OP6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP6.Location = New System.Drawing.Point(226, 16)
        Me.OP6.Name = "OP6"
        Me.OP6.Size = New System.Drawing.Size(46, 19)
        Me.OP6.TabIndex = 6
        Me.OP6.TabStop = True
        Me.OP6.Text = "あり"
        Me.OP6.UseVisualStyleBackColor = True
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP4.Location = New System.Drawing.Point(26, 16)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(49, 19)
        Me.OP4.TabIndex = 4
        Me.OP4.TabStop = True
        Me.OP4.Text = "なし"
        Me.OP4.UseVisualStyleBackColor = True
        '
        'S_tr5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(544, 500)
        Me.Controls.Add(Me.CmdY)
        Me.Controls.Add(Me.CK3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmdX)
        Me.Controls.Add(Me.CmdU)
        Me.Controls.Add(Me.CK2)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NUN1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_tr5"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ツール－設定初期化・動作"
        CType(Me.NUN1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NUN1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents CK2 As System.Windows.Forms.CheckBox
    Friend WithEvents CmdU As System.Windows.Forms.Button
    Friend WithEvents CmdX As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LN1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LN2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OP6 As System.Windows.Forms.RadioButton
    Friend WithEvents OP5 As System.Windows.Forms.RadioButton
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents CmdY As System.Windows.Forms.Button
    Friend WithEvents CK3 As System.Windows.Forms.CheckBox
End Class
