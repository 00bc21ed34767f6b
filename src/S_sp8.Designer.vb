<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp8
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
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OO3 = New System.Windows.Forms.RadioButton()
        Me.OO2 = New System.Windows.Forms.RadioButton()
        Me.OO1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.OPA2 = New System.Windows.Forms.RadioButton()
        Me.OPA1 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.OPB4 = New System.Windows.Forms.RadioButton()
        Me.OPB3 = New System.Windows.Forms.RadioButton()
        Me.OPB2 = New System.Windows.Forms.RadioButton()
        Me.OPB1 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.OA3 = New System.Windows.Forms.RadioButton()
        Me.OA2 = New System.Windows.Forms.RadioButton()
        Me.OA1 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.OB3 = New System.Windows.Forms.RadioButton()
        Me.OB2 = New System.Windows.Forms.RadioButton()
        Me.OB1 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.OC3 = New System.Windows.Forms.RadioButton()
        Me.OC2 = New System.Windows.Forms.RadioButton()
        Me.OC1 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.Cmd13 = New System.Windows.Forms.Button()
        Me.Cmd12 = New System.Windows.Forms.Button()
        Me.Cmd11 = New System.Windows.Forms.Button()
        Me.Cmd23 = New System.Windows.Forms.Button()
        Me.Cmd22 = New System.Windows.Forms.Button()
        Me.Cmd21 = New System.Windows.Forms.Button()
        Me.Cmd33 = New System.Windows.Forms.Button()
        Me.Cmd32 = New System.Windows.Forms.Button()
        Me.Cmd31 = New System.Windows.Forms.Button()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TXT9 = New System.Windows.Forms.TextBox()
        Me.TXT8 = New System.Windows.Forms.TextBox()
        Me.TXT7 = New System.Windows.Forms.TextBox()
        Me.TXT6 = New System.Windows.Forms.TextBox()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.TXT0 = New System.Windows.Forms.TextBox()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.OD3 = New System.Windows.Forms.RadioButton()
        Me.OD2 = New System.Windows.Forms.RadioButton()
        Me.OD1 = New System.Windows.Forms.RadioButton()
        Me.OD4 = New System.Windows.Forms.RadioButton()
        Me.OE3 = New System.Windows.Forms.RadioButton()
        Me.OE2 = New System.Windows.Forms.RadioButton()
        Me.OE1 = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LBX0 = New System.Windows.Forms.Label()
        Me.LBX1 = New System.Windows.Forms.Label()
        Me.LBX2 = New System.Windows.Forms.Label()
        Me.LBX5 = New System.Windows.Forms.Label()
        Me.LBX4 = New System.Windows.Forms.Label()
        Me.LBX3 = New System.Windows.Forms.Label()
        Me.LBX8 = New System.Windows.Forms.Label()
        Me.LBX7 = New System.Windows.Forms.Label()
        Me.LBX6 = New System.Windows.Forms.Label()
        Me.LBX9 = New System.Windows.Forms.Label()
        Me.BT1 = New System.Windows.Forms.Button()
        Me.BT2 = New System.Windows.Forms.Button()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC1.Location = New System.Drawing.Point(490, 19)
        Me.PIC1.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(240, 160)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabIndex = 128
        Me.PIC1.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC2.Location = New System.Drawing.Point(490, 198)
        Me.PIC2.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(240, 160)
        Me.PIC2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC2.TabIndex = 129
        Me.PIC2.TabStop = False
        '
        'PIC3
        '
        Me.PIC3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC3.Location = New System.Drawing.Point(490, 380)
        Me.PIC3.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(240, 160)
        Me.PIC3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC3.TabIndex = 130
        Me.PIC3.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OO3)
        Me.GroupBox1.Controls.Add(Me.OO2)
        Me.GroupBox1.Controls.Add(Me.OO1)
        Me.GroupBox1.Location = New System.Drawing.Point(115, 13)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(348, 40)
        Me.GroupBox1.TabIndex = 132
        Me.GroupBox1.TabStop = False
        '
        'OO3
        '
        Me.OO3.AutoSize = True
        Me.OO3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OO3.Location = New System.Drawing.Point(250, 15)
        Me.OO3.Margin = New System.Windows.Forms.Padding(4)
        Me.OO3.Name = "OO3"
        Me.OO3.Size = New System.Drawing.Size(61, 19)
        Me.OO3.TabIndex = 2
        Me.OO3.TabStop = True
        Me.OO3.Text = "しない"
        Me.ToolTip1.SetToolTip(Me.OO3, "複数抽選をしません。")
        Me.OO3.UseVisualStyleBackColor = True
        '
        'OO2
        '
        Me.OO2.AutoSize = True
        Me.OO2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OO2.Location = New System.Drawing.Point(137, 15)
        Me.OO2.Margin = New System.Windows.Forms.Padding(4)
        Me.OO2.Name = "OO2"
        Me.OO2.Size = New System.Drawing.Size(89, 19)
        Me.OO2.TabIndex = 1
        Me.OO2.TabStop = True
        Me.OO2.Text = "する(個別)"
        Me.ToolTip1.SetToolTip(Me.OO2, "複数抽選をします。(個別)")
        Me.OO2.UseVisualStyleBackColor = True
        '
        'OO1
        '
        Me.OO1.AutoSize = True
        Me.OO1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OO1.Location = New System.Drawing.Point(25, 15)
        Me.OO1.Margin = New System.Windows.Forms.Padding(4)
        Me.OO1.Name = "OO1"
        Me.OO1.Size = New System.Drawing.Size(89, 19)
        Me.OO1.TabIndex = 0
        Me.OO1.TabStop = True
        Me.OO1.Text = "する(一括)"
        Me.ToolTip1.SetToolTip(Me.OO1, "複数抽選をします。(一括)")
        Me.OO1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "複数抽選"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OPA2)
        Me.GroupBox2.Controls.Add(Me.OPA1)
        Me.GroupBox2.Location = New System.Drawing.Point(115, 508)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(220, 40)
        Me.GroupBox2.TabIndex = 134
        Me.GroupBox2.TabStop = False
        '
        'OPA2
        '
        Me.OPA2.AutoSize = True
        Me.OPA2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA2.Location = New System.Drawing.Point(106, 15)
        Me.OPA2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPA2.Name = "OPA2"
        Me.OPA2.Size = New System.Drawing.Size(93, 19)
        Me.OPA2.TabIndex = 1
        Me.OPA2.TabStop = True
        Me.OPA2.Text = "個別+集計"
        Me.ToolTip1.SetToolTip(Me.OPA2, "複数抽選の結果を各当たり毎個別に表示して、最後トータルの結果を表示します。")
        Me.OPA2.UseVisualStyleBackColor = True
        '
        'OPA1
        '
        Me.OPA1.AutoSize = True
        Me.OPA1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPA1.Location = New System.Drawing.Point(25, 15)
        Me.OPA1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPA1.Name = "OPA1"
        Me.OPA1.Size = New System.Drawing.Size(55, 19)
        Me.OPA1.TabIndex = 0
        Me.OPA1.TabStop = True
        Me.OPA1.Text = "個別"
        Me.ToolTip1.SetToolTip(Me.OPA1, "複数抽選の結果を各当たり毎個別に表示します。")
        Me.OPA1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 525)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "結果表示"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OPB4)
        Me.GroupBox3.Controls.Add(Me.OPB3)
        Me.GroupBox3.Controls.Add(Me.OPB2)
        Me.GroupBox3.Controls.Add(Me.OPB1)
        Me.GroupBox3.Location = New System.Drawing.Point(115, 68)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(348, 40)
        Me.GroupBox3.TabIndex = 136
        Me.GroupBox3.TabStop = False
        '
        'OPB4
        '
        Me.OPB4.AutoSize = True
        Me.OPB4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB4.Location = New System.Drawing.Point(256, 15)
        Me.OPB4.Margin = New System.Windows.Forms.Padding(4)
        Me.OPB4.Name = "OPB4"
        Me.OPB4.Size = New System.Drawing.Size(55, 19)
        Me.OPB4.TabIndex = 3
        Me.OPB4.TabStop = True
        Me.OPB4.Text = "任意"
        Me.ToolTip1.SetToolTip(Me.OPB4, "複数設定時の表示文字です。")
        Me.OPB4.UseVisualStyleBackColor = True
        '
        'OPB3
        '
        Me.OPB3.AutoSize = True
        Me.OPB3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB3.Location = New System.Drawing.Point(175, 15)
        Me.OPB3.Margin = New System.Windows.Forms.Padding(4)
        Me.OPB3.Name = "OPB3"
        Me.OPB3.Size = New System.Drawing.Size(73, 19)
        Me.OPB3.TabIndex = 2
        Me.OPB3.TabStop = True
        Me.OPB3.Text = "STOCK"
        Me.ToolTip1.SetToolTip(Me.OPB3, "複数設定時の表示文字です。")
        Me.OPB3.UseVisualStyleBackColor = True
        '
        'OPB2
        '
        Me.OPB2.AutoSize = True
        Me.OPB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB2.Location = New System.Drawing.Point(106, 15)
        Me.OPB2.Margin = New System.Windows.Forms.Padding(4)
        Me.OPB2.Name = "OPB2"
        Me.OPB2.Size = New System.Drawing.Size(52, 19)
        Me.OPB2.TabIndex = 1
        Me.OPB2.TabStop = True
        Me.OPB2.Text = "BET"
        Me.ToolTip1.SetToolTip(Me.OPB2, "複数設定時の表示文字です。")
        Me.OPB2.UseVisualStyleBackColor = True
        '
        'OPB1
        '
        Me.OPB1.AutoSize = True
        Me.OPB1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OPB1.Location = New System.Drawing.Point(25, 15)
        Me.OPB1.Margin = New System.Windows.Forms.Padding(4)
        Me.OPB1.Name = "OPB1"
        Me.OPB1.Size = New System.Drawing.Size(55, 19)
        Me.OPB1.TabIndex = 0
        Me.OPB1.TabStop = True
        Me.OPB1.Text = "抽選"
        Me.ToolTip1.SetToolTip(Me.OPB1, "複数設定時の表示文字です。")
        Me.OPB1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 85)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 15)
        Me.Label3.TabIndex = 135
        Me.Label3.Text = "ストック表示"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.OA3)
        Me.GroupBox4.Controls.Add(Me.OA2)
        Me.GroupBox4.Controls.Add(Me.OA1)
        Me.GroupBox4.Location = New System.Drawing.Point(836, 62)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(237, 40)
        Me.GroupBox4.TabIndex = 138
        Me.GroupBox4.TabStop = False
        '
        'OA3
        '
        Me.OA3.AutoSize = True
        Me.OA3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OA3.Location = New System.Drawing.Point(173, 15)
        Me.OA3.Margin = New System.Windows.Forms.Padding(4)
        Me.OA3.Name = "OA3"
        Me.OA3.Size = New System.Drawing.Size(55, 19)
        Me.OA3.TabIndex = 2
        Me.OA3.TabStop = True
        Me.OA3.Text = "枠無"
        Me.ToolTip1.SetToolTip(Me.OA3, "複数回数表示文字の枠を非表示にします。")
        Me.OA3.UseVisualStyleBackColor = True
        '
        'OA2
        '
        Me.OA2.AutoSize = True
        Me.OA2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OA2.Location = New System.Drawing.Point(106, 15)
        Me.OA2.Margin = New System.Windows.Forms.Padding(4)
        Me.OA2.Name = "OA2"
        Me.OA2.Size = New System.Drawing.Size(55, 19)
        Me.OA2.TabIndex = 1
        Me.OA2.TabStop = True
        Me.OA2.Text = "透明"
        Me.ToolTip1.SetToolTip(Me.OA2, "複数回数表示文字の背景を透明にします。")
        Me.OA2.UseVisualStyleBackColor = True
        '
        'OA1
        '
        Me.OA1.AutoSize = True
        Me.OA1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OA1.Location = New System.Drawing.Point(25, 15)
        Me.OA1.Margin = New System.Windows.Forms.Padding(4)
        Me.OA1.Name = "OA1"
        Me.OA1.Size = New System.Drawing.Size(70, 19)
        Me.OA1.TabIndex = 0
        Me.OA1.TabStop = True
        Me.OA1.Text = "不透明"
        Me.ToolTip1.SetToolTip(Me.OA1, "複数回数表示文字の背景を不透明にします。")
        Me.OA1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(748, 79)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 15)
        Me.Label4.TabIndex = 137
        Me.Label4.Text = "背景設定"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.OB3)
        Me.GroupBox5.Controls.Add(Me.OB2)
        Me.GroupBox5.Controls.Add(Me.OB1)
        Me.GroupBox5.Location = New System.Drawing.Point(836, 244)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(237, 40)
        Me.GroupBox5.TabIndex = 140
        Me.GroupBox5.TabStop = False
        '
        'OB3
        '
        Me.OB3.AutoSize = True
        Me.OB3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OB3.Location = New System.Drawing.Point(173, 15)
        Me.OB3.Margin = New System.Windows.Forms.Padding(4)
        Me.OB3.Name = "OB3"
        Me.OB3.Size = New System.Drawing.Size(55, 19)
        Me.OB3.TabIndex = 3
        Me.OB3.TabStop = True
        Me.OB3.Text = "枠無"
        Me.ToolTip1.SetToolTip(Me.OB3, "複数回数表示文字の枠を非表示にします。")
        Me.OB3.UseVisualStyleBackColor = True
        '
        'OB2
        '
        Me.OB2.AutoSize = True
        Me.OB2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OB2.Location = New System.Drawing.Point(106, 15)
        Me.OB2.Margin = New System.Windows.Forms.Padding(4)
        Me.OB2.Name = "OB2"
        Me.OB2.Size = New System.Drawing.Size(55, 19)
        Me.OB2.TabIndex = 1
        Me.OB2.TabStop = True
        Me.OB2.Text = "透明"
        Me.ToolTip1.SetToolTip(Me.OB2, "当り本数表示文字の背景を透明にします。")
        Me.OB2.UseVisualStyleBackColor = True
        '
        'OB1
        '
        Me.OB1.AutoSize = True
        Me.OB1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OB1.Location = New System.Drawing.Point(25, 15)
        Me.OB1.Margin = New System.Windows.Forms.Padding(4)
        Me.OB1.Name = "OB1"
        Me.OB1.Size = New System.Drawing.Size(70, 19)
        Me.OB1.TabIndex = 0
        Me.OB1.TabStop = True
        Me.OB1.Text = "不透明"
        Me.ToolTip1.SetToolTip(Me.OB1, "当り本数表示文字の背景を不透明にします。")
        Me.OB1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(748, 261)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 139
        Me.Label5.Text = "背景設定"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.OC3)
        Me.GroupBox6.Controls.Add(Me.OC2)
        Me.GroupBox6.Controls.Add(Me.OC1)
        Me.GroupBox6.Location = New System.Drawing.Point(836, 432)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(237, 40)
        Me.GroupBox6.TabIndex = 142
        Me.GroupBox6.TabStop = False
        '
        'OC3
        '
        Me.OC3.AutoSize = True
        Me.OC3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OC3.Location = New System.Drawing.Point(173, 15)
        Me.OC3.Margin = New System.Windows.Forms.Padding(4)
        Me.OC3.Name = "OC3"
        Me.OC3.Size = New System.Drawing.Size(55, 19)
        Me.OC3.TabIndex = 4
        Me.OC3.TabStop = True
        Me.OC3.Text = "枠無"
        Me.ToolTip1.SetToolTip(Me.OC3, "ハズレ本数文字の枠を非表示にします。")
        Me.OC3.UseVisualStyleBackColor = True
        '
        'OC2
        '
        Me.OC2.AutoSize = True
        Me.OC2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OC2.Location = New System.Drawing.Point(106, 15)
        Me.OC2.Margin = New System.Windows.Forms.Padding(4)
        Me.OC2.Name = "OC2"
        Me.OC2.Size = New System.Drawing.Size(55, 19)
        Me.OC2.TabIndex = 1
        Me.OC2.TabStop = True
        Me.OC2.Text = "透明"
        Me.ToolTip1.SetToolTip(Me.OC2, "ハズレ本数表示文字の背景を透明にします。")
        Me.OC2.UseVisualStyleBackColor = True
        '
        'OC1
        '
        Me.OC1.AutoSize = True
        Me.OC1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OC1.Location = New System.Drawing.Point(25, 15)
        Me.OC1.Margin = New System.Windows.Forms.Padding(4)
        Me.OC1.Name = "OC1"
        Me.OC1.Size = New System.Drawing.Size(70, 19)
        Me.OC1.TabIndex = 0
        Me.OC1.TabStop = True
        Me.OC1.Text = "不透明"
        Me.ToolTip1.SetToolTip(Me.OC1, "ハズレ本数表示文字の背景を不透明にします。")
        Me.OC1.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(748, 449)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 15)
        Me.Label6.TabIndex = 141
        Me.Label6.Text = "背景設定"
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(985, 548)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 145
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'Cmd13
        '
        Me.Cmd13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd13.Location = New System.Drawing.Point(943, 19)
        Me.Cmd13.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd13.Name = "Cmd13"
        Me.Cmd13.Size = New System.Drawing.Size(88, 25)
        Me.Cmd13.TabIndex = 148
        Me.Cmd13.Text = "フォント"
        Me.ToolTip1.SetToolTip(Me.Cmd13, "複数回数表示文字のフォントです。")
        Me.Cmd13.UseVisualStyleBackColor = True
        '
        'Cmd12
        '
        Me.Cmd12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd12.Location = New System.Drawing.Point(847, 19)
        Me.Cmd12.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd12.Name = "Cmd12"
        Me.Cmd12.Size = New System.Drawing.Size(88, 25)
        Me.Cmd12.TabIndex = 147
        Me.Cmd12.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd12, "複数回数表示文字の文字色です。")
        Me.Cmd12.UseVisualStyleBackColor = True
        '
        'Cmd11
        '
        Me.Cmd11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd11.Location = New System.Drawing.Point(751, 19)
        Me.Cmd11.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd11.Name = "Cmd11"
        Me.Cmd11.Size = New System.Drawing.Size(88, 25)
        Me.Cmd11.TabIndex = 146
        Me.Cmd11.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd11, "複数回数表示文字の背景色です。")
        Me.Cmd11.UseVisualStyleBackColor = True
        '
        'Cmd23
        '
        Me.Cmd23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd23.Location = New System.Drawing.Point(943, 198)
        Me.Cmd23.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd23.Name = "Cmd23"
        Me.Cmd23.Size = New System.Drawing.Size(88, 25)
        Me.Cmd23.TabIndex = 151
        Me.Cmd23.Text = "フォント"
        Me.ToolTip1.SetToolTip(Me.Cmd23, "当り本数表示文字のフォントです。")
        Me.Cmd23.UseVisualStyleBackColor = True
        '
        'Cmd22
        '
        Me.Cmd22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd22.Location = New System.Drawing.Point(847, 198)
        Me.Cmd22.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd22.Name = "Cmd22"
        Me.Cmd22.Size = New System.Drawing.Size(88, 25)
        Me.Cmd22.TabIndex = 150
        Me.Cmd22.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd22, "当り本数表示文字の文字色です。")
        Me.Cmd22.UseVisualStyleBackColor = True
        '
        'Cmd21
        '
        Me.Cmd21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd21.Location = New System.Drawing.Point(751, 198)
        Me.Cmd21.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd21.Name = "Cmd21"
        Me.Cmd21.Size = New System.Drawing.Size(88, 25)
        Me.Cmd21.TabIndex = 149
        Me.Cmd21.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd21, "当り本数表示文字の背景色です。")
        Me.Cmd21.UseVisualStyleBackColor = True
        '
        'Cmd33
        '
        Me.Cmd33.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd33.Location = New System.Drawing.Point(943, 380)
        Me.Cmd33.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd33.Name = "Cmd33"
        Me.Cmd33.Size = New System.Drawing.Size(88, 25)
        Me.Cmd33.TabIndex = 154
        Me.Cmd33.Text = "フォント"
        Me.ToolTip1.SetToolTip(Me.Cmd33, "ハズレ本数表示文字のフォントです。")
        Me.Cmd33.UseVisualStyleBackColor = True
        '
        'Cmd32
        '
        Me.Cmd32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd32.Location = New System.Drawing.Point(847, 380)
        Me.Cmd32.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd32.Name = "Cmd32"
        Me.Cmd32.Size = New System.Drawing.Size(88, 25)
        Me.Cmd32.TabIndex = 153
        Me.Cmd32.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd32, "ハズレ本数表示文字の背景色です。")
        Me.Cmd32.UseVisualStyleBackColor = True
        '
        'Cmd31
        '
        Me.Cmd31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd31.Location = New System.Drawing.Point(751, 380)
        Me.Cmd31.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd31.Name = "Cmd31"
        Me.Cmd31.Size = New System.Drawing.Size(88, 25)
        Me.Cmd31.TabIndex = 152
        Me.Cmd31.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd31, "ハズレ本数表示文字の背景色です。")
        Me.Cmd31.UseVisualStyleBackColor = True
        '
        'LB7
        '
        Me.LB7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.Location = New System.Drawing.Point(502, 30)
        Me.LB7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(215, 14)
        Me.LB7.TabIndex = 156
        Me.LB7.Text = "すろろっと抽選会"
        Me.LB7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB8
        '
        Me.LB8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB8.Location = New System.Drawing.Point(506, 149)
        Me.LB8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB8.Name = "LB8"
        Me.LB8.Size = New System.Drawing.Size(215, 14)
        Me.LB8.TabIndex = 157
        Me.LB8.Text = "３回分の抽選"
        Me.LB8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB5
        '
        Me.LB5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(498, 333)
        Me.LB5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(50, 14)
        Me.LB5.TabIndex = 158
        Me.LB5.Text = "３本"
        Me.LB5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB6
        '
        Me.LB6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB6.Location = New System.Drawing.Point(507, 515)
        Me.LB6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB6.Name = "LB6"
        Me.LB6.Size = New System.Drawing.Size(50, 14)
        Me.LB6.TabIndex = 159
        Me.LB6.Text = "２本"
        Me.LB6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB1
        '
        Me.LB1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(489, 240)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(241, 64)
        Me.LB1.TabIndex = 160
        Me.LB1.Text = "１等"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB2
        '
        Me.LB2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 44.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(497, 430)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(233, 59)
        Me.LB2.TabIndex = 161
        Me.LB2.Text = "ハズレ"
        Me.LB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TXT9
        '
        Me.TXT9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT9.Location = New System.Drawing.Point(115, 440)
        Me.TXT9.Name = "TXT9"
        Me.TXT9.Size = New System.Drawing.Size(150, 22)
        Me.TXT9.TabIndex = 172
        Me.TXT9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT9, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT8
        '
        Me.TXT8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT8.Location = New System.Drawing.Point(115, 412)
        Me.TXT8.Name = "TXT8"
        Me.TXT8.Size = New System.Drawing.Size(150, 22)
        Me.TXT8.TabIndex = 171
        Me.TXT8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT8, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT7
        '
        Me.TXT7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT7.Location = New System.Drawing.Point(115, 383)
        Me.TXT7.Name = "TXT7"
        Me.TXT7.Size = New System.Drawing.Size(150, 22)
        Me.TXT7.TabIndex = 170
        Me.TXT7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT7, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT6
        '
        Me.TXT6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT6.Location = New System.Drawing.Point(115, 354)
        Me.TXT6.Name = "TXT6"
        Me.TXT6.Size = New System.Drawing.Size(150, 22)
        Me.TXT6.TabIndex = 169
        Me.TXT6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT6, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT5
        '
        Me.TXT5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT5.Location = New System.Drawing.Point(115, 325)
        Me.TXT5.Name = "TXT5"
        Me.TXT5.Size = New System.Drawing.Size(150, 22)
        Me.TXT5.TabIndex = 168
        Me.TXT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT5, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT4
        '
        Me.TXT4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT4.Location = New System.Drawing.Point(115, 296)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(150, 22)
        Me.TXT4.TabIndex = 167
        Me.TXT4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT4, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT3
        '
        Me.TXT3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT3.Location = New System.Drawing.Point(115, 267)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(150, 22)
        Me.TXT3.TabIndex = 166
        Me.TXT3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT3, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT2
        '
        Me.TXT2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT2.Location = New System.Drawing.Point(115, 238)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(150, 22)
        Me.TXT2.TabIndex = 165
        Me.TXT2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT2, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT1
        '
        Me.TXT1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT1.Location = New System.Drawing.Point(115, 209)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(150, 22)
        Me.TXT1.TabIndex = 164
        Me.TXT1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT1, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'TXT0
        '
        Me.TXT0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXT0.Location = New System.Drawing.Point(115, 180)
        Me.TXT0.Name = "TXT0"
        Me.TXT0.Size = New System.Drawing.Size(150, 22)
        Me.TXT0.TabIndex = 163
        Me.TXT0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TXT0, "チェックされていないときは当表示でこのテキストが表示されます。")
        '
        'NUM1
        '
        Me.NUM1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.NUM1.Location = New System.Drawing.Point(115, 478)
        Me.NUM1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUM1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(56, 22)
        Me.NUM1.TabIndex = 174
        Me.NUM1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.NUM1, "ストックのMAXを設定します。(1-10)")
        Me.NUM1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'OD3
        '
        Me.OD3.AutoSize = True
        Me.OD3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OD3.Location = New System.Drawing.Point(121, 13)
        Me.OD3.Margin = New System.Windows.Forms.Padding(4)
        Me.OD3.Name = "OD3"
        Me.OD3.Size = New System.Drawing.Size(55, 19)
        Me.OD3.TabIndex = 2
        Me.OD3.TabStop = True
        Me.OD3.Text = "右上"
        Me.ToolTip1.SetToolTip(Me.OD3, "複数回数表示文字を右上に表示します。(オートサイズ)")
        Me.OD3.UseVisualStyleBackColor = True
        '
        'OD2
        '
        Me.OD2.AutoSize = True
        Me.OD2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OD2.Location = New System.Drawing.Point(25, 40)
        Me.OD2.Margin = New System.Windows.Forms.Padding(4)
        Me.OD2.Name = "OD2"
        Me.OD2.Size = New System.Drawing.Size(55, 19)
        Me.OD2.TabIndex = 1
        Me.OD2.TabStop = True
        Me.OD2.Text = "左下"
        Me.ToolTip1.SetToolTip(Me.OD2, "複数回数表示文字を左下に表示します。(オートサイズ)")
        Me.OD2.UseVisualStyleBackColor = True
        '
        'OD1
        '
        Me.OD1.AutoSize = True
        Me.OD1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OD1.Location = New System.Drawing.Point(25, 13)
        Me.OD1.Margin = New System.Windows.Forms.Padding(4)
        Me.OD1.Name = "OD1"
        Me.OD1.Size = New System.Drawing.Size(70, 19)
        Me.OD1.TabIndex = 0
        Me.OD1.TabStop = True
        Me.OD1.Text = "ノーマル"
        Me.ToolTip1.SetToolTip(Me.OD1, "複数回数表示文字をノーマル表示します。")
        Me.OD1.UseVisualStyleBackColor = True
        '
        'OD4
        '
        Me.OD4.AutoSize = True
        Me.OD4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OD4.Location = New System.Drawing.Point(121, 40)
        Me.OD4.Margin = New System.Windows.Forms.Padding(4)
        Me.OD4.Name = "OD4"
        Me.OD4.Size = New System.Drawing.Size(55, 19)
        Me.OD4.TabIndex = 3
        Me.OD4.TabStop = True
        Me.OD4.Text = "右下"
        Me.ToolTip1.SetToolTip(Me.OD4, "複数回数表示文字を右下に表示します。(オートサイズ)")
        Me.OD4.UseVisualStyleBackColor = True
        '
        'OE3
        '
        Me.OE3.AutoSize = True
        Me.OE3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OE3.Location = New System.Drawing.Point(228, 15)
        Me.OE3.Margin = New System.Windows.Forms.Padding(4)
        Me.OE3.Name = "OE3"
        Me.OE3.Size = New System.Drawing.Size(74, 19)
        Me.OE3.TabIndex = 2
        Me.OE3.TabStop = True
        Me.OE3.Text = "キーのみ"
        Me.ToolTip1.SetToolTip(Me.OE3, "→キーでアップ")
        Me.OE3.UseVisualStyleBackColor = True
        '
        'OE2
        '
        Me.OE2.AutoSize = True
        Me.OE2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OE2.Location = New System.Drawing.Point(128, 15)
        Me.OE2.Margin = New System.Windows.Forms.Padding(4)
        Me.OE2.Name = "OE2"
        Me.OE2.Size = New System.Drawing.Size(71, 19)
        Me.OE2.TabIndex = 1
        Me.OE2.TabStop = True
        Me.OE2.Text = "中Click"
        Me.ToolTip1.SetToolTip(Me.OE2, "マウスの中央クリックでアップ")
        Me.OE2.UseVisualStyleBackColor = True
        '
        'OE1
        '
        Me.OE1.AutoSize = True
        Me.OE1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OE1.Location = New System.Drawing.Point(25, 15)
        Me.OE1.Margin = New System.Windows.Forms.Padding(4)
        Me.OE1.Name = "OE1"
        Me.OE1.Size = New System.Drawing.Size(71, 19)
        Me.OE1.TabIndex = 0
        Me.OE1.TabStop = True
        Me.OE1.Text = "右Click"
        Me.ToolTip1.SetToolTip(Me.OE1, "マウスの右クリックでアップ")
        Me.OE1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 183)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 15)
        Me.Label7.TabIndex = 162
        Me.Label7.Text = "任意"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(22, 480)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(77, 15)
        Me.Label8.TabIndex = 173
        Me.Label8.Text = "ストックMAX"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.OD4)
        Me.GroupBox7.Controls.Add(Me.OD3)
        Me.GroupBox7.Controls.Add(Me.OD2)
        Me.GroupBox7.Controls.Add(Me.OD1)
        Me.GroupBox7.Location = New System.Drawing.Point(836, 110)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(205, 69)
        Me.GroupBox7.TabIndex = 176
        Me.GroupBox7.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(748, 127)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 15)
        Me.Label9.TabIndex = 175
        Me.Label9.Text = "位置設定"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 138)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 15)
        Me.Label10.TabIndex = 177
        Me.Label10.Text = "アップキー"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.OE3)
        Me.GroupBox8.Controls.Add(Me.OE2)
        Me.GroupBox8.Controls.Add(Me.OE1)
        Me.GroupBox8.Location = New System.Drawing.Point(115, 123)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(348, 40)
        Me.GroupBox8.TabIndex = 178
        Me.GroupBox8.TabStop = False
        '
        'LBX0
        '
        Me.LBX0.AutoSize = True
        Me.LBX0.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX0.Location = New System.Drawing.Point(69, 183)
        Me.LBX0.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX0.Name = "LBX0"
        Me.LBX0.Size = New System.Drawing.Size(30, 15)
        Me.LBX0.TabIndex = 179
        Me.LBX0.Text = "№1"
        '
        'LBX1
        '
        Me.LBX1.AutoSize = True
        Me.LBX1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX1.Location = New System.Drawing.Point(69, 212)
        Me.LBX1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX1.Name = "LBX1"
        Me.LBX1.Size = New System.Drawing.Size(30, 15)
        Me.LBX1.TabIndex = 180
        Me.LBX1.Text = "№2"
        '
        'LBX2
        '
        Me.LBX2.AutoSize = True
        Me.LBX2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX2.Location = New System.Drawing.Point(69, 241)
        Me.LBX2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX2.Name = "LBX2"
        Me.LBX2.Size = New System.Drawing.Size(30, 15)
        Me.LBX2.TabIndex = 181
        Me.LBX2.Text = "№3"
        '
        'LBX5
        '
        Me.LBX5.AutoSize = True
        Me.LBX5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX5.Location = New System.Drawing.Point(69, 328)
        Me.LBX5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX5.Name = "LBX5"
        Me.LBX5.Size = New System.Drawing.Size(30, 15)
        Me.LBX5.TabIndex = 184
        Me.LBX5.Text = "№6"
        '
        'LBX4
        '
        Me.LBX4.AutoSize = True
        Me.LBX4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX4.Location = New System.Drawing.Point(69, 299)
        Me.LBX4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX4.Name = "LBX4"
        Me.LBX4.Size = New System.Drawing.Size(30, 15)
        Me.LBX4.TabIndex = 183
        Me.LBX4.Text = "№5"
        '
        'LBX3
        '
        Me.LBX3.AutoSize = True
        Me.LBX3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX3.Location = New System.Drawing.Point(69, 270)
        Me.LBX3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX3.Name = "LBX3"
        Me.LBX3.Size = New System.Drawing.Size(30, 15)
        Me.LBX3.TabIndex = 182
        Me.LBX3.Text = "№4"
        '
        'LBX8
        '
        Me.LBX8.AutoSize = True
        Me.LBX8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX8.Location = New System.Drawing.Point(69, 412)
        Me.LBX8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX8.Name = "LBX8"
        Me.LBX8.Size = New System.Drawing.Size(30, 15)
        Me.LBX8.TabIndex = 187
        Me.LBX8.Text = "№9"
        '
        'LBX7
        '
        Me.LBX7.AutoSize = True
        Me.LBX7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX7.Location = New System.Drawing.Point(69, 383)
        Me.LBX7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX7.Name = "LBX7"
        Me.LBX7.Size = New System.Drawing.Size(30, 15)
        Me.LBX7.TabIndex = 186
        Me.LBX7.Text = "№8"
        '
        'LBX6
        '
        Me.LBX6.AutoSize = True
        Me.LBX6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX6.Location = New System.Drawing.Point(69, 354)
        Me.LBX6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX6.Name = "LBX6"
        Me.LBX6.Size = New System.Drawing.Size(30, 15)
        Me.LBX6.TabIndex = 185
        Me.LBX6.Text = "№7"
        '
        'LBX9
        '
        Me.LBX9.AutoSize = True
        Me.LBX9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBX9.Location = New System.Drawing.Point(69, 443)
        Me.LBX9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBX9.Name = "LBX9"
        Me.LBX9.Size = New System.Drawing.Size(38, 15)
        Me.LBX9.TabIndex = 188
        Me.LBX9.Text = "№10"
        '
        'BT1
        '
        Me.BT1.Location = New System.Drawing.Point(198, 480)
        Me.BT1.Name = "BT1"
        Me.BT1.Size = New System.Drawing.Size(23, 19)
        Me.BT1.TabIndex = 189
        Me.BT1.Text = "↓"
        Me.BT1.UseVisualStyleBackColor = True
        Me.BT1.Visible = False
        '
        'BT2
        '
        Me.BT2.Location = New System.Drawing.Point(227, 480)
        Me.BT2.Name = "BT2"
        Me.BT2.Size = New System.Drawing.Size(23, 19)
        Me.BT2.TabIndex = 190
        Me.BT2.Text = "↑"
        Me.BT2.UseVisualStyleBackColor = True
        Me.BT2.Visible = False
        '
        'S_sp8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1086, 587)
        Me.Controls.Add(Me.BT2)
        Me.Controls.Add(Me.BT1)
        Me.Controls.Add(Me.LBX9)
        Me.Controls.Add(Me.LBX8)
        Me.Controls.Add(Me.LBX7)
        Me.Controls.Add(Me.LBX6)
        Me.Controls.Add(Me.LBX5)
        Me.Controls.Add(Me.LBX4)
        Me.Controls.Add(Me.LBX3)
        Me.Controls.Add(Me.LBX2)
        Me.Controls.Add(Me.LBX1)
        Me.Controls.Add(Me.LBX0)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TXT9)
        Me.Controls.Add(Me.TXT8)
        Me.Controls.Add(Me.TXT7)
        Me.Controls.Add(Me.TXT6)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.TXT4)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.TXT0)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.Cmd33)
        Me.Controls.Add(Me.Cmd32)
        Me.Controls.Add(Me.Cmd31)
        Me.Controls.Add(Me.Cmd23)
        Me.Controls.Add(Me.Cmd22)
        Me.Controls.Add(Me.Cmd21)
        Me.Controls.Add(Me.Cmd13)
        Me.Controls.Add(Me.Cmd12)
        Me.Controls.Add(Me.Cmd11)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PIC3)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.PIC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp8"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－複数抽選"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OO2 As System.Windows.Forms.RadioButton
    Friend WithEvents OO1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents OPA2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPA1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OPB2 As System.Windows.Forms.RadioButton
    Friend WithEvents OPB1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents OA2 As System.Windows.Forms.RadioButton
    Friend WithEvents OA1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents OB2 As System.Windows.Forms.RadioButton
    Friend WithEvents OB1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents OC2 As System.Windows.Forms.RadioButton
    Friend WithEvents OC1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents Cmd13 As System.Windows.Forms.Button
    Friend WithEvents Cmd12 As System.Windows.Forms.Button
    Friend WithEvents Cmd11 As System.Windows.Forms.Button
    Friend WithEvents Cmd23 As System.Windows.Forms.Button
    Friend WithEvents Cmd22 As System.Windows.Forms.Button
    Friend WithEvents Cmd21 As System.Windows.Forms.Button
    Friend WithEvents Cmd33 As System.Windows.Forms.Button
    Friend WithEvents Cmd32 As System.Windows.Forms.Button
    Friend WithEvents Cmd31 As System.Windows.Forms.Button
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents LB8 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents OPB3 As System.Windows.Forms.RadioButton
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OO3 As System.Windows.Forms.RadioButton
    Friend WithEvents OPB4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TXT9 As System.Windows.Forms.TextBox
    Friend WithEvents TXT8 As System.Windows.Forms.TextBox
    Friend WithEvents TXT7 As System.Windows.Forms.TextBox
    Friend WithEvents TXT6 As System.Windows.Forms.TextBox
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents TXT4 As System.Windows.Forms.TextBox
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT0 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents OA3 As System.Windows.Forms.RadioButton
    Friend WithEvents OB3 As System.Windows.Forms.RadioButton
    Friend WithEvents OC3 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents OD4 As System.Windows.Forms.RadioButton
    Friend WithEvents OD3 As System.Windows.Forms.RadioButton
    Friend WithEvents OD2 As System.Windows.Forms.RadioButton
    Friend WithEvents OD1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents OE3 As System.Windows.Forms.RadioButton
    Friend WithEvents OE2 As System.Windows.Forms.RadioButton
    Friend WithEvents OE1 As System.Windows.Forms.RadioButton
    Friend WithEvents LBX0 As System.Windows.Forms.Label
    Friend WithEvents LBX1 As System.Windows.Forms.Label
    Friend WithEvents LBX2 As System.Windows.Forms.Label
    Friend WithEvents LBX5 As System.Windows.Forms.Label
    Friend WithEvents LBX4 As System.Windows.Forms.Label
    Friend WithEvents LBX3 As System.Windows.Forms.Label
    Friend WithEvents LBX8 As System.Windows.Forms.Label
    Friend WithEvents LBX7 As System.Windows.Forms.Label
    Friend WithEvents LBX6 As System.Windows.Forms.Label
    Friend WithEvents LBX9 As System.Windows.Forms.Label
    Friend WithEvents BT1 As System.Windows.Forms.Button
    Friend WithEvents BT2 As System.Windows.Forms.Button
End Class
