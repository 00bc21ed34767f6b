<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp4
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OPX2 = New System.Windows.Forms.RadioButton()
        Me.OPX1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.OPX5 = New System.Windows.Forms.RadioButton()
        Me.OPX4 = New System.Windows.Forms.RadioButton()
        Me.OPX3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.OPZ5 = New System.Windows.Forms.RadioButton()
        Me.OPZ4 = New System.Windows.Forms.RadioButton()
        Me.OPZ3 = New System.Windows.Forms.RadioButton()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.CmdS0 = New System.Windows.Forms.Button()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.LB9 = New System.Windows.Forms.Label()
        Me.LB101 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OPZ1 = New System.Windows.Forms.RadioButton()
        Me.OPZ2 = New System.Windows.Forms.RadioButton()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.CmdS1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LL1 = New System.Windows.Forms.Label()
        Me.LL2 = New System.Windows.Forms.Label()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "抽選背景画面"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(358, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "背景画像"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(358, 78)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 15)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "表題文字"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(361, 125)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "状態文字"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(361, 161)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 15)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "ファイル名"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 295)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "メニューの画面"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP2)
        Me.GroupBox1.Controls.Add(Me.OP1)
        Me.GroupBox1.Location = New System.Drawing.Point(465, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(220, 40)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(120, 15)
        Me.OP2.Margin = New System.Windows.Forms.Padding(4)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(70, 19)
        Me.OP2.TabIndex = 1
        Me.OP2.TabStop = True
        Me.OP2.Text = "非表示"
        Me.OP2.UseVisualStyleBackColor = True
        '
        'OP1
        '
        Me.OP1.AutoSize = True
        Me.OP1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP1.Location = New System.Drawing.Point(25, 15)
        Me.OP1.Margin = New System.Windows.Forms.Padding(4)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(55, 19)
        Me.OP1.TabIndex = 0
        Me.OP1.TabStop = True
        Me.OP1.Text = "表示"
        Me.OP1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OPX2)
        Me.GroupBox2.Controls.Add(Me.OPX1)
        Me.GroupBox2.Location = New System.Drawing.Point(465, 61)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(220, 40)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        '
        'OPX2
        '
        Me.OPX2.AutoSize = True
        Me.OPX2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX2.Location = New System.Drawing.Point(120, 15)
        Me.OPX2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPX2.Name = "OPX2"
        Me.OPX2.Size = New System.Drawing.Size(70, 19)
        Me.OPX2.TabIndex = 1
        Me.OPX2.TabStop = True
        Me.OPX2.Text = "非表示"
        Me.ToolTip1.SetToolTip(Me.OPX2, "抽選の表題を非表示にします。")
        Me.OPX2.UseVisualStyleBackColor = True
        '
        'OPX1
        '
        Me.OPX1.AutoSize = True
        Me.OPX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX1.Location = New System.Drawing.Point(25, 15)
        Me.OPX1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPX1.Name = "OPX1"
        Me.OPX1.Size = New System.Drawing.Size(55, 19)
        Me.OPX1.TabIndex = 0
        Me.OPX1.TabStop = True
        Me.OPX1.Text = "表示"
        Me.ToolTip1.SetToolTip(Me.OPX1, "抽選の表題を表示します。")
        Me.OPX1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.OPX5)
        Me.GroupBox4.Controls.Add(Me.OPX4)
        Me.GroupBox4.Controls.Add(Me.OPX3)
        Me.GroupBox4.Location = New System.Drawing.Point(705, 61)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(293, 40)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        '
        'OPX5
        '
        Me.OPX5.AutoSize = True
        Me.OPX5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX5.Location = New System.Drawing.Point(215, 15)
        Me.OPX5.Margin = New System.Windows.Forms.Padding(4)
        Me.OPX5.Name = "OPX5"
        Me.OPX5.Size = New System.Drawing.Size(55, 19)
        Me.OPX5.TabIndex = 153
        Me.OPX5.TabStop = True
        Me.OPX5.Text = "枠無"
        Me.ToolTip1.SetToolTip(Me.OPX5, "抽選の表題の表示枠を非表示にします。")
        Me.OPX5.UseVisualStyleBackColor = True
        '
        'OPX4
        '
        Me.OPX4.AutoSize = True
        Me.OPX4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX4.Location = New System.Drawing.Point(120, 15)
        Me.OPX4.Margin = New System.Windows.Forms.Padding(4)
        Me.OPX4.Name = "OPX4"
        Me.OPX4.Size = New System.Drawing.Size(55, 19)
        Me.OPX4.TabIndex = 1
        Me.OPX4.TabStop = True
        Me.OPX4.Text = "透明"
        Me.ToolTip1.SetToolTip(Me.OPX4, "抽選の表題の背景を透明にします。")
        Me.OPX4.UseVisualStyleBackColor = True
        '
        'OPX3
        '
        Me.OPX3.AutoSize = True
        Me.OPX3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPX3.Location = New System.Drawing.Point(25, 15)
        Me.OPX3.Margin = New System.Windows.Forms.Padding(4)
        Me.OPX3.Name = "OPX3"
        Me.OPX3.Size = New System.Drawing.Size(70, 19)
        Me.OPX3.TabIndex = 0
        Me.OPX3.TabStop = True
        Me.OPX3.Text = "不透明"
        Me.ToolTip1.SetToolTip(Me.OPX3, "抽選の表題の背景を不透明にします。")
        Me.OPX3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.OPZ5)
        Me.GroupBox5.Controls.Add(Me.OPZ4)
        Me.GroupBox5.Controls.Add(Me.OPZ3)
        Me.GroupBox5.Location = New System.Drawing.Point(705, 109)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(293, 40)
        Me.GroupBox5.TabIndex = 18
        Me.GroupBox5.TabStop = False
        '
        'OPZ5
        '
        Me.OPZ5.AutoSize = True
        Me.OPZ5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ5.Location = New System.Drawing.Point(215, 16)
        Me.OPZ5.Margin = New System.Windows.Forms.Padding(4)
        Me.OPZ5.Name = "OPZ5"
        Me.OPZ5.Size = New System.Drawing.Size(55, 19)
        Me.OPZ5.TabIndex = 2
        Me.OPZ5.TabStop = True
        Me.OPZ5.Text = "枠無"
        Me.ToolTip1.SetToolTip(Me.OPZ5, "停止文字の表示枠を非表示にします。")
        Me.OPZ5.UseVisualStyleBackColor = True
        '
        'OPZ4
        '
        Me.OPZ4.AutoSize = True
        Me.OPZ4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ4.Location = New System.Drawing.Point(120, 15)
        Me.OPZ4.Margin = New System.Windows.Forms.Padding(4)
        Me.OPZ4.Name = "OPZ4"
        Me.OPZ4.Size = New System.Drawing.Size(55, 19)
        Me.OPZ4.TabIndex = 1
        Me.OPZ4.TabStop = True
        Me.OPZ4.Text = "透明"
        Me.ToolTip1.SetToolTip(Me.OPZ4, "停止文字の背景を透明にします。")
        Me.OPZ4.UseVisualStyleBackColor = True
        '
        'OPZ3
        '
        Me.OPZ3.AutoSize = True
        Me.OPZ3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ3.Location = New System.Drawing.Point(25, 15)
        Me.OPZ3.Margin = New System.Windows.Forms.Padding(4)
        Me.OPZ3.Name = "OPZ3"
        Me.OPZ3.Size = New System.Drawing.Size(70, 19)
        Me.OPZ3.TabIndex = 0
        Me.OPZ3.TabStop = True
        Me.OPZ3.Text = "不透明"
        Me.ToolTip1.SetToolTip(Me.OPZ3, "停止文字の背景を不透明にします。")
        Me.OPZ3.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(1050, 580)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 124
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'TXT1
        '
        Me.TXT1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(466, 161)
        Me.TXT1.Margin = New System.Windows.Forms.Padding(5)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(670, 22)
        Me.TXT1.TabIndex = 125
        '
        'CmdS0
        '
        Me.CmdS0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS0.Location = New System.Drawing.Point(1047, 204)
        Me.CmdS0.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdS0.Name = "CmdS0"
        Me.CmdS0.Size = New System.Drawing.Size(88, 25)
        Me.CmdS0.TabIndex = 129
        Me.CmdS0.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS0, "抽選画面の背景画像ファイルを参照します。")
        Me.CmdS0.UseVisualStyleBackColor = True
        '
        'LB7
        '
        Me.LB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(40, 49)
        Me.LB7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(286, 19)
        Me.LB7.TabIndex = 131
        Me.LB7.Text = "すろろっと抽選会"
        Me.LB7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB8
        '
        Me.LB8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB8.Location = New System.Drawing.Point(40, 184)
        Me.LB8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(286, 19)
        Me.LB8.TabIndex = 132
        Me.LB8.Text = "スタートして"
        Me.LB8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB9
        '
        Me.LB9.AutoSize = True
        Me.LB9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB9.Location = New System.Drawing.Point(291, 199)
        Me.LB9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB9.Name = "LB9"
        Me.LB9.Size = New System.Drawing.Size(35, 11)
        Me.LB9.TabIndex = 133
        Me.LB9.Text = "*****"
        Me.LB9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB101
        '
        Me.LB101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB101.Location = New System.Drawing.Point(21, 583)
        Me.LB101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB101.Name = "LB101"
        Me.LB101.Size = New System.Drawing.Size(388, 19)
        Me.LB101.TabIndex = 139
        Me.LB101.Text = "LB101-画面解像度"
        Me.LB101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolTip1
        '
        '
        'OPZ1
        '
        Me.OPZ1.AutoSize = True
        Me.OPZ1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ1.Location = New System.Drawing.Point(25, 15)
        Me.OPZ1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPZ1.Name = "OPZ1"
        Me.OPZ1.Size = New System.Drawing.Size(55, 19)
        Me.OPZ1.TabIndex = 0
        Me.OPZ1.TabStop = True
        Me.OPZ1.Text = "表示"
        Me.ToolTip1.SetToolTip(Me.OPZ1, "停止文字を表示します。")
        Me.OPZ1.UseVisualStyleBackColor = True
        '
        'OPZ2
        '
        Me.OPZ2.AutoSize = True
        Me.OPZ2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPZ2.Location = New System.Drawing.Point(119, 13)
        Me.OPZ2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPZ2.Name = "OPZ2"
        Me.OPZ2.Size = New System.Drawing.Size(70, 19)
        Me.OPZ2.TabIndex = 1
        Me.OPZ2.TabStop = True
        Me.OPZ2.Text = "非表示"
        Me.ToolTip1.SetToolTip(Me.OPZ2, "停止文字を非表示にします。")
        Me.OPZ2.UseVisualStyleBackColor = True
        '
        'OP4
        '
        Me.OP4.AutoSize = True
        Me.OP4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP4.Location = New System.Drawing.Point(120, 15)
        Me.OP4.Margin = New System.Windows.Forms.Padding(4)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(70, 19)
        Me.OP4.TabIndex = 1
        Me.OP4.TabStop = True
        Me.OP4.Text = "非表示"
        Me.ToolTip1.SetToolTip(Me.OP4, "起動画面を通常にします。")
        Me.OP4.UseVisualStyleBackColor = True
        '
        'OP3
        '
        Me.OP3.AutoSize = True
        Me.OP3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP3.Location = New System.Drawing.Point(25, 15)
        Me.OP3.Margin = New System.Windows.Forms.Padding(4)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(55, 19)
        Me.OP3.TabIndex = 0
        Me.OP3.TabStop = True
        Me.OP3.Text = "表示"
        Me.ToolTip1.SetToolTip(Me.OP3, "起動画面をここで指定した画像にします。")
        Me.OP3.UseVisualStyleBackColor = True
        '
        'CmdS1
        '
        Me.CmdS1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdS1.Location = New System.Drawing.Point(1050, 385)
        Me.CmdS1.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdS1.Name = "CmdS1"
        Me.CmdS1.Size = New System.Drawing.Size(88, 25)
        Me.CmdS1.TabIndex = 148
        Me.CmdS1.Text = "参照"
        Me.ToolTip1.SetToolTip(Me.CmdS1, "起動画面の背景ファイルを参照します。")
        Me.CmdS1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OPZ2)
        Me.GroupBox3.Controls.Add(Me.OPZ1)
        Me.GroupBox3.Location = New System.Drawing.Point(465, 110)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(220, 40)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.OP4)
        Me.GroupBox7.Controls.Add(Me.OP3)
        Me.GroupBox7.Location = New System.Drawing.Point(468, 295)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(220, 40)
        Me.GroupBox7.TabIndex = 145
        Me.GroupBox7.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(366, 312)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 15)
        Me.Label16.TabIndex = 144
        Me.Label16.Text = "メニュー画像"
        '
        'TXT2
        '
        Me.TXT2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.Location = New System.Drawing.Point(468, 353)
        Me.TXT2.Margin = New System.Windows.Forms.Padding(5)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(670, 22)
        Me.TXT2.TabIndex = 147
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(369, 356)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 15)
        Me.Label17.TabIndex = 146
        Me.Label17.Text = "ファイル名"
        '
        'LL1
        '
        Me.LL1.AutoSize = True
        Me.LL1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LL1.Location = New System.Drawing.Point(362, 199)
        Me.LL1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LL1.Name = "LL1"
        Me.LL1.Size = New System.Drawing.Size(56, 15)
        Me.LL1.TabIndex = 149
        Me.LL1.Text = "諸データ"
        '
        'LL2
        '
        Me.LL2.AutoSize = True
        Me.LL2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LL2.Location = New System.Drawing.Point(369, 395)
        Me.LL2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LL2.Name = "LL2"
        Me.LL2.Size = New System.Drawing.Size(56, 15)
        Me.LL2.TabIndex = 151
        Me.LL2.Text = "諸データ"
        '
        'PIC2
        '
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2.Location = New System.Drawing.Point(23, 324)
        Me.PIC2.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(320, 170)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 128
        Me.PIC2.TabStop = False
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Location = New System.Drawing.Point(23, 34)
        Me.PIC1.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(320, 180)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 127
        Me.PIC1.TabStop = False
        '
        'S_sp4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1147, 619)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LL2)
        Me.Controls.Add(Me.LL1)
        Me.Controls.Add(Me.CmdS1)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LB101)
        Me.Controls.Add(Me.LB9)
        Me.Controls.Add(Me.CmdS0)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp4"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－背景他"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OPX4 As System.Windows.Forms.RadioButton
    Friend WithEvents OPX3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents OPZ4 As System.Windows.Forms.RadioButton
    Friend WithEvents OPZ3 As System.Windows.Forms.RadioButton
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents CmdS0 As System.Windows.Forms.Button
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents LB8 As System.Windows.Forms.Label
    Friend WithEvents LB9 As System.Windows.Forms.Label
    Friend WithEvents LB101 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OPZ1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPZ2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CmdS1 As System.Windows.Forms.Button
    Friend WithEvents LL1 As System.Windows.Forms.Label
    Friend WithEvents LL2 As System.Windows.Forms.Label
    Friend WithEvents OPX5 As System.Windows.Forms.RadioButton
    Friend WithEvents OPZ5 As System.Windows.Forms.RadioButton
End Class
