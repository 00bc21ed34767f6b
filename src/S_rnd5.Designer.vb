<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd5
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LBASE = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Cmd01 = New System.Windows.Forms.Button()
        Me.Cmd02 = New System.Windows.Forms.Button()
        Me.Cmd42 = New System.Windows.Forms.Button()
        Me.Cmd41 = New System.Windows.Forms.Button()
        Me.Cmd43 = New System.Windows.Forms.Button()
        Me.Cmd13 = New System.Windows.Forms.Button()
        Me.Cmd12 = New System.Windows.Forms.Button()
        Me.Cmd11 = New System.Windows.Forms.Button()
        Me.Cmd23 = New System.Windows.Forms.Button()
        Me.Cmd22 = New System.Windows.Forms.Button()
        Me.Cmd21 = New System.Windows.Forms.Button()
        Me.Cmd33 = New System.Windows.Forms.Button()
        Me.Cmd32 = New System.Windows.Forms.Button()
        Me.Cmd31 = New System.Windows.Forms.Button()
        Me.Cmd51 = New System.Windows.Forms.Button()
        Me.Cmd52 = New System.Windows.Forms.Button()
        Me.Cmd62 = New System.Windows.Forms.Button()
        Me.Cmd61 = New System.Windows.Forms.Button()
        Me.Cmd72 = New System.Windows.Forms.Button()
        Me.Cmd71 = New System.Windows.Forms.Button()
        Me.CMd82 = New System.Windows.Forms.Button()
        Me.Cmd81 = New System.Windows.Forms.Button()
        Me.Cmd92 = New System.Windows.Forms.Button()
        Me.Cmd91 = New System.Windows.Forms.Button()
        Me.Cmd93 = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.PIC2 = New System.Windows.Forms.PictureBox()
        Me.PIC3 = New System.Windows.Forms.PictureBox()
        Me.PIC4 = New System.Windows.Forms.PictureBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.MX1 = New System.Windows.Forms.TextBox()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.LBM1 = New System.Windows.Forms.Label()
        Me.LBM2 = New System.Windows.Forms.Label()
        Me.LBM3 = New System.Windows.Forms.Label()
        Me.LBM4 = New System.Windows.Forms.Label()
        Me.LBM5 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.LB41 = New System.Windows.Forms.Label()
        Me.LB42 = New System.Windows.Forms.Label()
        Me.LB43 = New System.Windows.Forms.Label()
        Me.LB44 = New System.Windows.Forms.Label()
        Me.LB45 = New System.Windows.Forms.Label()
        Me.LB46 = New System.Windows.Forms.Label()
        Me.LB47 = New System.Windows.Forms.Label()
        Me.LB48 = New System.Windows.Forms.Label()
        Me.Cmd03 = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LN3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.LSB1 = New System.Windows.Forms.Label()
        Me.LSB2 = New System.Windows.Forms.Label()
        Me.LSB3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LBASE
        '
        Me.LBASE.AutoSize = True
        Me.LBASE.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBASE.Location = New System.Drawing.Point(20, 7)
        Me.LBASE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBASE.Name = "LBASE"
        Me.LBASE.Size = New System.Drawing.Size(124, 15)
        Me.LBASE.TabIndex = 0
        Me.LBASE.Text = "抽選中の画面設定"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(407, 7)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(165, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "本数表示/複数当選確認"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 190)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "表題文字"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(407, 190)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "キー説明"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(407, 283)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 15)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "落選の表示画面"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 283)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 15)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "当選の表示画面"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 475)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 15)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "状態文字のデザイン"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(676, 184)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 15)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "静止中の枠色"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(23, 504)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "スタート"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(23, 539)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 15)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "回転加速中"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(23, 605)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 15)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "回転減速中"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(23, 572)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 15)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "ストップ"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(23, 638)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 15)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "停止中"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(23, 683)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 15)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "各ボタン共通"
        '
        'Cmd01
        '
        Me.Cmd01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd01.Location = New System.Drawing.Point(282, 26)
        Me.Cmd01.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd01.Name = "Cmd01"
        Me.Cmd01.Size = New System.Drawing.Size(88, 25)
        Me.Cmd01.TabIndex = 34
        Me.Cmd01.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd01, "抽選画面の背景色です。")
        Me.Cmd01.UseVisualStyleBackColor = True
        '
        'Cmd02
        '
        Me.Cmd02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd02.Location = New System.Drawing.Point(282, 62)
        Me.Cmd02.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd02.Name = "Cmd02"
        Me.Cmd02.Size = New System.Drawing.Size(88, 25)
        Me.Cmd02.TabIndex = 35
        Me.Cmd02.Text = "待機枠色"
        Me.ToolTip1.SetToolTip(Me.Cmd02, "スロットの枠の待機時の色です。")
        Me.Cmd02.UseVisualStyleBackColor = True
        '
        'Cmd42
        '
        Me.Cmd42.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd42.Location = New System.Drawing.Point(680, 62)
        Me.Cmd42.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd42.Name = "Cmd42"
        Me.Cmd42.Size = New System.Drawing.Size(88, 25)
        Me.Cmd42.TabIndex = 37
        Me.Cmd42.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd42, "本数表示の文字色です。")
        Me.Cmd42.UseVisualStyleBackColor = True
        '
        'Cmd41
        '
        Me.Cmd41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd41.Location = New System.Drawing.Point(680, 26)
        Me.Cmd41.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd41.Name = "Cmd41"
        Me.Cmd41.Size = New System.Drawing.Size(88, 25)
        Me.Cmd41.TabIndex = 36
        Me.Cmd41.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd41, "本数表示の背景色です。")
        Me.Cmd41.UseVisualStyleBackColor = True
        '
        'Cmd43
        '
        Me.Cmd43.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd43.Location = New System.Drawing.Point(679, 98)
        Me.Cmd43.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd43.Name = "Cmd43"
        Me.Cmd43.Size = New System.Drawing.Size(88, 25)
        Me.Cmd43.TabIndex = 38
        Me.Cmd43.Text = "フォント"
        Me.ToolTip1.SetToolTip(Me.Cmd43, "本数表示のフォントです。")
        Me.Cmd43.UseVisualStyleBackColor = True
        '
        'Cmd13
        '
        Me.Cmd13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd13.Location = New System.Drawing.Point(211, 239)
        Me.Cmd13.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd13.Name = "Cmd13"
        Me.Cmd13.Size = New System.Drawing.Size(88, 25)
        Me.Cmd13.TabIndex = 41
        Me.Cmd13.Text = "フォント"
        Me.ToolTip1.SetToolTip(Me.Cmd13, "表題のフォントです。")
        Me.Cmd13.UseVisualStyleBackColor = True
        '
        'Cmd12
        '
        Me.Cmd12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd12.Location = New System.Drawing.Point(115, 239)
        Me.Cmd12.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd12.Name = "Cmd12"
        Me.Cmd12.Size = New System.Drawing.Size(88, 25)
        Me.Cmd12.TabIndex = 40
        Me.Cmd12.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd12, "表題の文字色です。")
        Me.Cmd12.UseVisualStyleBackColor = True
        '
        'Cmd11
        '
        Me.Cmd11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd11.Location = New System.Drawing.Point(19, 239)
        Me.Cmd11.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd11.Name = "Cmd11"
        Me.Cmd11.Size = New System.Drawing.Size(88, 25)
        Me.Cmd11.TabIndex = 39
        Me.Cmd11.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd11, "表題の背景色です。")
        Me.Cmd11.UseVisualStyleBackColor = True
        '
        'Cmd23
        '
        Me.Cmd23.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd23.Location = New System.Drawing.Point(282, 375)
        Me.Cmd23.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd23.Name = "Cmd23"
        Me.Cmd23.Size = New System.Drawing.Size(88, 25)
        Me.Cmd23.TabIndex = 44
        Me.Cmd23.Text = "フォント"
        Me.ToolTip1.SetToolTip(Me.Cmd23, "当選画面のフォントです。")
        Me.Cmd23.UseVisualStyleBackColor = True
        '
        'Cmd22
        '
        Me.Cmd22.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd22.Location = New System.Drawing.Point(282, 342)
        Me.Cmd22.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd22.Name = "Cmd22"
        Me.Cmd22.Size = New System.Drawing.Size(88, 25)
        Me.Cmd22.TabIndex = 43
        Me.Cmd22.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd22, "当選画面の文字色です。")
        Me.Cmd22.UseVisualStyleBackColor = True
        '
        'Cmd21
        '
        Me.Cmd21.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd21.Location = New System.Drawing.Point(282, 309)
        Me.Cmd21.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd21.Name = "Cmd21"
        Me.Cmd21.Size = New System.Drawing.Size(88, 25)
        Me.Cmd21.TabIndex = 42
        Me.Cmd21.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd21, "当選画面の背景色です。")
        Me.Cmd21.UseVisualStyleBackColor = True
        '
        'Cmd33
        '
        Me.Cmd33.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd33.Location = New System.Drawing.Point(679, 375)
        Me.Cmd33.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd33.Name = "Cmd33"
        Me.Cmd33.Size = New System.Drawing.Size(88, 25)
        Me.Cmd33.TabIndex = 47
        Me.Cmd33.Text = "フォント"
        Me.ToolTip1.SetToolTip(Me.Cmd33, "落選画面のフォントです。")
        Me.Cmd33.UseVisualStyleBackColor = True
        '
        'Cmd32
        '
        Me.Cmd32.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd32.Location = New System.Drawing.Point(679, 342)
        Me.Cmd32.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd32.Name = "Cmd32"
        Me.Cmd32.Size = New System.Drawing.Size(88, 25)
        Me.Cmd32.TabIndex = 46
        Me.Cmd32.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd32, "落選画面の文字色です。")
        Me.Cmd32.UseVisualStyleBackColor = True
        '
        'Cmd31
        '
        Me.Cmd31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd31.Location = New System.Drawing.Point(679, 309)
        Me.Cmd31.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd31.Name = "Cmd31"
        Me.Cmd31.Size = New System.Drawing.Size(88, 25)
        Me.Cmd31.TabIndex = 45
        Me.Cmd31.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd31, "落選画面の背景色です。")
        Me.Cmd31.UseVisualStyleBackColor = True
        '
        'Cmd51
        '
        Me.Cmd51.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd51.Location = New System.Drawing.Point(583, 503)
        Me.Cmd51.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd51.Name = "Cmd51"
        Me.Cmd51.Size = New System.Drawing.Size(88, 25)
        Me.Cmd51.TabIndex = 48
        Me.Cmd51.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd51, "スタートボタンの背景色です。")
        Me.Cmd51.UseVisualStyleBackColor = True
        '
        'Cmd52
        '
        Me.Cmd52.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd52.Location = New System.Drawing.Point(679, 504)
        Me.Cmd52.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd52.Name = "Cmd52"
        Me.Cmd52.Size = New System.Drawing.Size(88, 25)
        Me.Cmd52.TabIndex = 49
        Me.Cmd52.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd52, "スタートボタンの文字色です。")
        Me.Cmd52.UseVisualStyleBackColor = True
        '
        'Cmd62
        '
        Me.Cmd62.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd62.Location = New System.Drawing.Point(679, 537)
        Me.Cmd62.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd62.Name = "Cmd62"
        Me.Cmd62.Size = New System.Drawing.Size(88, 25)
        Me.Cmd62.TabIndex = 51
        Me.Cmd62.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd62, "加速中のボタンの文字色です。")
        Me.Cmd62.UseVisualStyleBackColor = True
        '
        'Cmd61
        '
        Me.Cmd61.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd61.Location = New System.Drawing.Point(583, 537)
        Me.Cmd61.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd61.Name = "Cmd61"
        Me.Cmd61.Size = New System.Drawing.Size(88, 25)
        Me.Cmd61.TabIndex = 50
        Me.Cmd61.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd61, "加速中のボタンの背景色です。")
        Me.Cmd61.UseVisualStyleBackColor = True
        '
        'Cmd72
        '
        Me.Cmd72.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd72.Location = New System.Drawing.Point(679, 570)
        Me.Cmd72.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd72.Name = "Cmd72"
        Me.Cmd72.Size = New System.Drawing.Size(88, 25)
        Me.Cmd72.TabIndex = 53
        Me.Cmd72.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd72, "ストップが使用できるときのボタンの文字色です。")
        Me.Cmd72.UseVisualStyleBackColor = True
        '
        'Cmd71
        '
        Me.Cmd71.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd71.Location = New System.Drawing.Point(583, 570)
        Me.Cmd71.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd71.Name = "Cmd71"
        Me.Cmd71.Size = New System.Drawing.Size(88, 25)
        Me.Cmd71.TabIndex = 52
        Me.Cmd71.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd71, "ストップが使用できるときのボタンの背景色です。")
        Me.Cmd71.UseVisualStyleBackColor = True
        '
        'CMd82
        '
        Me.CMd82.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CMd82.Location = New System.Drawing.Point(679, 603)
        Me.CMd82.Margin = New System.Windows.Forms.Padding(4)
        Me.CMd82.Name = "CMd82"
        Me.CMd82.Size = New System.Drawing.Size(88, 25)
        Me.CMd82.TabIndex = 55
        Me.CMd82.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.CMd82, "減速中のボタンの文字色です。")
        Me.CMd82.UseVisualStyleBackColor = True
        '
        'Cmd81
        '
        Me.Cmd81.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd81.Location = New System.Drawing.Point(583, 603)
        Me.Cmd81.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd81.Name = "Cmd81"
        Me.Cmd81.Size = New System.Drawing.Size(88, 25)
        Me.Cmd81.TabIndex = 54
        Me.Cmd81.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd81, "減速中のボタンの背景色です。")
        Me.Cmd81.UseVisualStyleBackColor = True
        '
        'Cmd92
        '
        Me.Cmd92.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd92.Location = New System.Drawing.Point(679, 636)
        Me.Cmd92.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd92.Name = "Cmd92"
        Me.Cmd92.Size = New System.Drawing.Size(88, 25)
        Me.Cmd92.TabIndex = 57
        Me.Cmd92.Text = "文字色"
        Me.ToolTip1.SetToolTip(Me.Cmd92, "停止中のボタンの文字色です。")
        Me.Cmd92.UseVisualStyleBackColor = True
        '
        'Cmd91
        '
        Me.Cmd91.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd91.Location = New System.Drawing.Point(583, 636)
        Me.Cmd91.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd91.Name = "Cmd91"
        Me.Cmd91.Size = New System.Drawing.Size(88, 25)
        Me.Cmd91.TabIndex = 56
        Me.Cmd91.Text = "背景色"
        Me.ToolTip1.SetToolTip(Me.Cmd91, "停止中のボタンの背景色です。")
        Me.Cmd91.UseVisualStyleBackColor = True
        '
        'Cmd93
        '
        Me.Cmd93.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd93.Location = New System.Drawing.Point(121, 678)
        Me.Cmd93.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd93.Name = "Cmd93"
        Me.Cmd93.Size = New System.Drawing.Size(88, 25)
        Me.Cmd93.TabIndex = 58
        Me.Cmd93.Text = "フォント"
        Me.ToolTip1.SetToolTip(Me.Cmd93, "ボタンのフォントです。")
        Me.Cmd93.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CmdUpd.Location = New System.Drawing.Point(680, 678)
        Me.CmdUpd.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.TabIndex = 59
        Me.CmdUpd.Text = "登録(&U)"
        Me.ToolTip1.SetToolTip(Me.CmdUpd, "設定を登録します。")
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.Silver
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Location = New System.Drawing.Point(17, 28)
        Me.PIC1.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(239, 149)
        Me.PIC1.TabIndex = 60
        Me.PIC1.TabStop = False
        '
        'PIC2
        '
        Me.PIC2.BackColor = System.Drawing.Color.LightGray
        Me.PIC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2.Location = New System.Drawing.Point(19, 309)
        Me.PIC2.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC2.Name = "PIC2"
        Me.PIC2.Size = New System.Drawing.Size(239, 154)
        Me.PIC2.TabIndex = 61
        Me.PIC2.TabStop = False
        '
        'PIC3
        '
        Me.PIC3.BackColor = System.Drawing.Color.Silver
        Me.PIC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC3.Location = New System.Drawing.Point(411, 309)
        Me.PIC3.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC3.Name = "PIC3"
        Me.PIC3.Size = New System.Drawing.Size(239, 154)
        Me.PIC3.TabIndex = 62
        Me.PIC3.TabStop = False
        '
        'PIC4
        '
        Me.PIC4.BackColor = System.Drawing.Color.Silver
        Me.PIC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC4.Location = New System.Drawing.Point(411, 28)
        Me.PIC4.Margin = New System.Windows.Forms.Padding(4)
        Me.PIC4.Name = "PIC4"
        Me.PIC4.Size = New System.Drawing.Size(239, 149)
        Me.PIC4.TabIndex = 63
        Me.PIC4.TabStop = False
        '
        'LB1
        '
        Me.LB1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(44, 43)
        Me.LB1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(187, 16)
        Me.LB1.TabIndex = 64
        Me.LB1.Text = "すろろっと　抽選会"
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB2
        '
        Me.LB2.BackColor = System.Drawing.Color.Transparent
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 56.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(21, 329)
        Me.LB2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(225, 102)
        Me.LB2.TabIndex = 65
        Me.LB2.Text = "１等"
        Me.LB2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB3
        '
        Me.LB3.BackColor = System.Drawing.Color.Transparent
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.Location = New System.Drawing.Point(411, 329)
        Me.LB3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(239, 102)
        Me.LB3.TabIndex = 66
        Me.LB3.Text = "ハズレ"
        Me.LB3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MX1
        '
        Me.MX1.Location = New System.Drawing.Point(17, 209)
        Me.MX1.Margin = New System.Windows.Forms.Padding(4)
        Me.MX1.Name = "MX1"
        Me.MX1.Size = New System.Drawing.Size(320, 22)
        Me.MX1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.MX1, "抽選画面の表題です。")
        '
        'TXT5
        '
        Me.TXT5.Location = New System.Drawing.Point(348, 635)
        Me.TXT5.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT5.Name = "TXT5"
        Me.TXT5.Size = New System.Drawing.Size(225, 22)
        Me.TXT5.TabIndex = 6
        '
        'TXT4
        '
        Me.TXT4.Location = New System.Drawing.Point(348, 602)
        Me.TXT4.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(225, 22)
        Me.TXT4.TabIndex = 5
        '
        'TXT3
        '
        Me.TXT3.Location = New System.Drawing.Point(348, 569)
        Me.TXT3.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(225, 22)
        Me.TXT3.TabIndex = 4
        '
        'TXT2
        '
        Me.TXT2.Location = New System.Drawing.Point(348, 536)
        Me.TXT2.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(225, 22)
        Me.TXT2.TabIndex = 3
        '
        'TXT1
        '
        Me.TXT1.Location = New System.Drawing.Point(348, 503)
        Me.TXT1.Margin = New System.Windows.Forms.Padding(4)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(225, 22)
        Me.TXT1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TXT1, "スタートボタンの背景色です。")
        '
        'LBM1
        '
        Me.LBM1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBM1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBM1.Location = New System.Drawing.Point(115, 503)
        Me.LBM1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBM1.Name = "LBM1"
        Me.LBM1.Size = New System.Drawing.Size(225, 22)
        Me.LBM1.TabIndex = 78
        Me.LBM1.Text = "Label15"
        '
        'LBM2
        '
        Me.LBM2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBM2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBM2.Location = New System.Drawing.Point(115, 536)
        Me.LBM2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBM2.Name = "LBM2"
        Me.LBM2.Size = New System.Drawing.Size(225, 22)
        Me.LBM2.TabIndex = 79
        Me.LBM2.Text = "Label16"
        '
        'LBM3
        '
        Me.LBM3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBM3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBM3.Location = New System.Drawing.Point(116, 569)
        Me.LBM3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBM3.Name = "LBM3"
        Me.LBM3.Size = New System.Drawing.Size(225, 22)
        Me.LBM3.TabIndex = 80
        Me.LBM3.Text = "Label17"
        '
        'LBM4
        '
        Me.LBM4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBM4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBM4.Location = New System.Drawing.Point(115, 602)
        Me.LBM4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBM4.Name = "LBM4"
        Me.LBM4.Size = New System.Drawing.Size(225, 22)
        Me.LBM4.TabIndex = 81
        Me.LBM4.Text = "Label18"
        '
        'LBM5
        '
        Me.LBM5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LBM5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LBM5.Location = New System.Drawing.Point(115, 635)
        Me.LBM5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBM5.Name = "LBM5"
        Me.LBM5.Size = New System.Drawing.Size(225, 22)
        Me.LBM5.TabIndex = 82
        Me.LBM5.Text = "Label19"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OP2)
        Me.GroupBox1.Controls.Add(Me.OP1)
        Me.GroupBox1.Location = New System.Drawing.Point(411, 209)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(240, 40)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'OP2
        '
        Me.OP2.AutoSize = True
        Me.OP2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.OP2.Location = New System.Drawing.Point(123, 15)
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
        Me.OP1.Location = New System.Drawing.Point(23, 15)
        Me.OP1.Margin = New System.Windows.Forms.Padding(4)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(55, 19)
        Me.OP1.TabIndex = 0
        Me.OP1.TabStop = True
        Me.OP1.Text = "表示"
        Me.OP1.UseVisualStyleBackColor = True
        '
        'LB41
        '
        Me.LB41.AutoSize = True
        Me.LB41.BackColor = System.Drawing.Color.Transparent
        Me.LB41.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB41.Location = New System.Drawing.Point(444, 40)
        Me.LB41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB41.Name = "LB41"
        Me.LB41.Size = New System.Drawing.Size(179, 11)
        Me.LB41.TabIndex = 84
        Me.LB41.Text = "特賞            　　　　　1本"
        '
        'LB42
        '
        Me.LB42.AutoSize = True
        Me.LB42.BackColor = System.Drawing.Color.Transparent
        Me.LB42.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB42.Location = New System.Drawing.Point(444, 56)
        Me.LB42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB42.Name = "LB42"
        Me.LB42.Size = New System.Drawing.Size(179, 11)
        Me.LB42.TabIndex = 85
        Me.LB42.Text = "１等賞　            　　　3本"
        '
        'LB43
        '
        Me.LB43.AutoSize = True
        Me.LB43.BackColor = System.Drawing.Color.Transparent
        Me.LB43.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB43.Location = New System.Drawing.Point(444, 72)
        Me.LB43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB43.Name = "LB43"
        Me.LB43.Size = New System.Drawing.Size(179, 11)
        Me.LB43.TabIndex = 86
        Me.LB43.Text = "２等賞　            　　　5本"
        '
        'LB44
        '
        Me.LB44.AutoSize = True
        Me.LB44.BackColor = System.Drawing.Color.Transparent
        Me.LB44.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB44.Location = New System.Drawing.Point(444, 88)
        Me.LB44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB44.Name = "LB44"
        Me.LB44.Size = New System.Drawing.Size(179, 11)
        Me.LB44.TabIndex = 87
        Me.LB44.Text = "３等賞           　 　　 20本"
        '
        'LB45
        '
        Me.LB45.AutoSize = True
        Me.LB45.BackColor = System.Drawing.Color.Transparent
        Me.LB45.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB45.Location = New System.Drawing.Point(444, 104)
        Me.LB45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB45.Name = "LB45"
        Me.LB45.Size = New System.Drawing.Size(179, 11)
        Me.LB45.TabIndex = 88
        Me.LB45.Text = "４等賞    　        　　100本"
        '
        'LB46
        '
        Me.LB46.AutoSize = True
        Me.LB46.BackColor = System.Drawing.Color.Transparent
        Me.LB46.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB46.Location = New System.Drawing.Point(444, 121)
        Me.LB46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB46.Name = "LB46"
        Me.LB46.Size = New System.Drawing.Size(179, 11)
        Me.LB46.TabIndex = 89
        Me.LB46.Text = "５等賞　            　　300本"
        '
        'LB47
        '
        Me.LB47.AutoSize = True
        Me.LB47.BackColor = System.Drawing.Color.Transparent
        Me.LB47.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB47.Location = New System.Drawing.Point(444, 140)
        Me.LB47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB47.Name = "LB47"
        Me.LB47.Size = New System.Drawing.Size(179, 11)
        Me.LB47.TabIndex = 90
        Me.LB47.Text = "ラッキー賞    　       　20本"
        '
        'LB48
        '
        Me.LB48.AutoSize = True
        Me.LB48.BackColor = System.Drawing.Color.Transparent
        Me.LB48.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB48.Location = New System.Drawing.Point(444, 156)
        Me.LB48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB48.Name = "LB48"
        Me.LB48.Size = New System.Drawing.Size(179, 11)
        Me.LB48.TabIndex = 91
        Me.LB48.Text = "残念賞       　       　200本"
        '
        'Cmd03
        '
        Me.Cmd03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmd03.Location = New System.Drawing.Point(679, 239)
        Me.Cmd03.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd03.Name = "Cmd03"
        Me.Cmd03.Size = New System.Drawing.Size(88, 25)
        Me.Cmd03.TabIndex = 92
        Me.Cmd03.Text = "停止枠色"
        Me.ToolTip1.SetToolTip(Me.Cmd03, "スロット停止時の枠色です。")
        Me.Cmd03.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LN3})
        Me.ShapeContainer1.Size = New System.Drawing.Size(781, 715)
        Me.ShapeContainer1.TabIndex = 93
        Me.ShapeContainer1.TabStop = False
        '
        'LN3
        '
        Me.LN3.BorderWidth = 5
        Me.LN3.Name = "LN3"
        Me.LN3.X1 = 679
        Me.LN3.X2 = 766
        Me.LN3.Y1 = 217
        Me.LN3.Y2 = 217
        '
        'LSB1
        '
        Me.LSB1.AutoSize = True
        Me.LSB1.Font = New System.Drawing.Font("MS UI Gothic", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LSB1.Location = New System.Drawing.Point(178, 162)
        Me.LSB1.Name = "LSB1"
        Me.LSB1.Size = New System.Drawing.Size(59, 5)
        Me.LSB1.TabIndex = 94
        Me.LSB1.Text = "マウスの左ボタンでスタート！"
        '
        'LSB2
        '
        Me.LSB2.AutoSize = True
        Me.LSB2.Font = New System.Drawing.Font("MS UI Gothic", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LSB2.Location = New System.Drawing.Point(186, 442)
        Me.LSB2.Name = "LSB2"
        Me.LSB2.Size = New System.Drawing.Size(53, 5)
        Me.LSB2.TabIndex = 95
        Me.LSB2.Text = "マウスの左ボタンで戻る！"
        '
        'LSB3
        '
        Me.LSB3.AutoSize = True
        Me.LSB3.Font = New System.Drawing.Font("MS UI Gothic", 3.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LSB3.Location = New System.Drawing.Point(582, 442)
        Me.LSB3.Name = "LSB3"
        Me.LSB3.Size = New System.Drawing.Size(53, 5)
        Me.LSB3.TabIndex = 96
        Me.LSB3.Text = "マウスの左ボタンで戻る！"
        '
        'S_rnd5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 715)
        Me.Controls.Add(Me.LSB3)
        Me.Controls.Add(Me.LSB2)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LSB1)
        Me.Controls.Add(Me.Cmd03)
        Me.Controls.Add(Me.LB48)
        Me.Controls.Add(Me.LB47)
        Me.Controls.Add(Me.LB46)
        Me.Controls.Add(Me.LB45)
        Me.Controls.Add(Me.LB44)
        Me.Controls.Add(Me.LB43)
        Me.Controls.Add(Me.LB42)
        Me.Controls.Add(Me.LB41)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LBM5)
        Me.Controls.Add(Me.LBM4)
        Me.Controls.Add(Me.LBM3)
        Me.Controls.Add(Me.LBM2)
        Me.Controls.Add(Me.LBM1)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.TXT4)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.MX1)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.PIC4)
        Me.Controls.Add(Me.PIC3)
        Me.Controls.Add(Me.PIC2)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.Cmd93)
        Me.Controls.Add(Me.Cmd92)
        Me.Controls.Add(Me.Cmd91)
        Me.Controls.Add(Me.CMd82)
        Me.Controls.Add(Me.Cmd81)
        Me.Controls.Add(Me.Cmd72)
        Me.Controls.Add(Me.Cmd71)
        Me.Controls.Add(Me.Cmd62)
        Me.Controls.Add(Me.Cmd61)
        Me.Controls.Add(Me.Cmd52)
        Me.Controls.Add(Me.Cmd51)
        Me.Controls.Add(Me.Cmd33)
        Me.Controls.Add(Me.Cmd32)
        Me.Controls.Add(Me.Cmd31)
        Me.Controls.Add(Me.Cmd23)
        Me.Controls.Add(Me.Cmd22)
        Me.Controls.Add(Me.Cmd21)
        Me.Controls.Add(Me.Cmd13)
        Me.Controls.Add(Me.Cmd12)
        Me.Controls.Add(Me.Cmd11)
        Me.Controls.Add(Me.Cmd43)
        Me.Controls.Add(Me.Cmd42)
        Me.Controls.Add(Me.Cmd41)
        Me.Controls.Add(Me.Cmd02)
        Me.Controls.Add(Me.Cmd01)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LBASE)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd5"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定１－画面"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LBASE As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Cmd01 As System.Windows.Forms.Button
    Friend WithEvents Cmd02 As System.Windows.Forms.Button
    Friend WithEvents Cmd42 As System.Windows.Forms.Button
    Friend WithEvents Cmd41 As System.Windows.Forms.Button
    Friend WithEvents Cmd43 As System.Windows.Forms.Button
    Friend WithEvents Cmd13 As System.Windows.Forms.Button
    Friend WithEvents Cmd12 As System.Windows.Forms.Button
    Friend WithEvents Cmd11 As System.Windows.Forms.Button
    Friend WithEvents Cmd23 As System.Windows.Forms.Button
    Friend WithEvents Cmd22 As System.Windows.Forms.Button
    Friend WithEvents Cmd21 As System.Windows.Forms.Button
    Friend WithEvents Cmd33 As System.Windows.Forms.Button
    Friend WithEvents Cmd32 As System.Windows.Forms.Button
    Friend WithEvents Cmd31 As System.Windows.Forms.Button
    Friend WithEvents Cmd51 As System.Windows.Forms.Button
    Friend WithEvents Cmd52 As System.Windows.Forms.Button
    Friend WithEvents Cmd62 As System.Windows.Forms.Button
    Friend WithEvents Cmd61 As System.Windows.Forms.Button
    Friend WithEvents Cmd72 As System.Windows.Forms.Button
    Friend WithEvents Cmd71 As System.Windows.Forms.Button
    Friend WithEvents CMd82 As System.Windows.Forms.Button
    Friend WithEvents Cmd81 As System.Windows.Forms.Button
    Friend WithEvents Cmd92 As System.Windows.Forms.Button
    Friend WithEvents Cmd91 As System.Windows.Forms.Button
    Friend WithEvents Cmd93 As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC2 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC3 As System.Windows.Forms.PictureBox
    Friend WithEvents PIC4 As System.Windows.Forms.PictureBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents MX1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents TXT4 As System.Windows.Forms.TextBox
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents LBM1 As System.Windows.Forms.Label
    Friend WithEvents LBM2 As System.Windows.Forms.Label
    Friend WithEvents LBM3 As System.Windows.Forms.Label
    Friend WithEvents LBM4 As System.Windows.Forms.Label
    Friend WithEvents LBM5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents LB41 As System.Windows.Forms.Label
    Friend WithEvents LB42 As System.Windows.Forms.Label
    Friend WithEvents LB43 As System.Windows.Forms.Label
    Friend WithEvents LB44 As System.Windows.Forms.Label
    Friend WithEvents LB45 As System.Windows.Forms.Label
    Friend WithEvents LB46 As System.Windows.Forms.Label
    Friend WithEvents LB47 As System.Windows.Forms.Label
    Friend WithEvents LB48 As System.Windows.Forms.Label
    Friend WithEvents Cmd03 As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LN3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents LSB1 As System.Windows.Forms.Label
    Friend WithEvents LSB2 As System.Windows.Forms.Label
    Friend WithEvents LSB3 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
