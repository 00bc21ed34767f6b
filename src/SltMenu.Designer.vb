<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sltmenu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sltmenu))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MB00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN001LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN002LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN003LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN101 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN102 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMB01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMB02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMB03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMB01LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN106 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN107 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN108 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MMB04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN201 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN202 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN203 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN204 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN205 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN206 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN207 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN208 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN209 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN210 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN301 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN302 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN304 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN303LINE = New System.Windows.Forms.ToolStripSeparator()
        Me.MN305 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN306 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MB04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN401 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MN402 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.LBTM = New System.Windows.Forms.Label()
        Me.TM1 = New System.Windows.Forms.Timer(Me.components)
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MB00, Me.MB01, Me.MB02, Me.MB03, Me.MB04})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(472, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MB00
        '
        Me.MB00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN001, Me.MN001LINE, Me.MN002, Me.MN002LINE, Me.MN003, Me.MN003LINE, Me.MN004})
        Me.MB00.Name = "MB00"
        Me.MB00.Size = New System.Drawing.Size(66, 20)
        Me.MB00.Text = "ゲ－ム(&A)"
        '
        'MN001
        '
        Me.MN001.Image = My.Resources.Resources.FormRunHS
        Me.MN001.Name = "MN001"
        Me.MN001.Size = New System.Drawing.Size(140, 22)
        Me.MN001.Text = "プレイ(&A)"
        '
        'MN001LINE
        '
        Me.MN001LINE.Name = "MN001LINE"
        Me.MN001LINE.Size = New System.Drawing.Size(137, 6)
        '
        'MN002
        '
        Me.MN002.Name = "MN002"
        Me.MN002.Size = New System.Drawing.Size(140, 22)
        Me.MN002.Text = "当選状況(&B)"
        '
        'MN002LINE
        '
        Me.MN002LINE.Name = "MN002LINE"
        Me.MN002LINE.Size = New System.Drawing.Size(137, 6)
        '
        'MN003
        '
        Me.MN003.Image = My.Resources.Resources.Annotation_New
        Me.MN003.Name = "MN003"
        Me.MN003.Size = New System.Drawing.Size(140, 22)
        Me.MN003.Text = "新規ゲーム(&C)"
        '
        'MN003LINE
        '
        Me.MN003LINE.Name = "MN003LINE"
        Me.MN003LINE.Size = New System.Drawing.Size(137, 6)
        '
        'MN004
        '
        Me.MN004.Image = My.Resources.Resources.終了
        Me.MN004.Name = "MN004"
        Me.MN004.Size = New System.Drawing.Size(140, 22)
        Me.MN004.Text = "終了(&X)"
        '
        'MB01
        '
        Me.MB01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN101, Me.MN102, Me.MMB01, Me.MMB02, Me.MMB03, Me.MMB01LINE, Me.MN106, Me.MN107, Me.MN108, Me.MMB04})
        Me.MB01.Name = "MB01"
        Me.MB01.Size = New System.Drawing.Size(70, 20)
        Me.MB01.Text = "設定１(&B)"
        '
        'MN101
        '
        Me.MN101.Name = "MN101"
        Me.MN101.Size = New System.Drawing.Size(155, 22)
        Me.MN101.Text = "本数設定(&A)"
        '
        'MN102
        '
        Me.MN102.Name = "MN102"
        Me.MN102.Size = New System.Drawing.Size(155, 22)
        Me.MN102.Text = "確率調整(&B)"
        '
        'MMB01
        '
        Me.MMB01.Image = My.Resources.Resources.画像
        Me.MMB01.Name = "MMB01"
        Me.MMB01.Size = New System.Drawing.Size(155, 22)
        Me.MMB01.Text = "ドラム画像(&C)"
        '
        'MMB02
        '
        Me.MMB02.Image = My.Resources.Resources.画像
        Me.MMB02.Name = "MMB02"
        Me.MMB02.Size = New System.Drawing.Size(155, 22)
        Me.MMB02.Text = "ドラム画像-中(&X)"
        '
        'MMB03
        '
        Me.MMB03.Image = My.Resources.Resources.画像
        Me.MMB03.Name = "MMB03"
        Me.MMB03.Size = New System.Drawing.Size(155, 22)
        Me.MMB03.Text = "ドラム画像-右(&Y)"
        '
        'MMB01LINE
        '
        Me.MMB01LINE.Name = "MMB01LINE"
        Me.MMB01LINE.Size = New System.Drawing.Size(152, 6)
        '
        'MN106
        '
        Me.MN106.Image = My.Resources.Resources.設定
        Me.MN106.Name = "MN106"
        Me.MN106.Size = New System.Drawing.Size(155, 22)
        Me.MN106.Text = "動作(&D)"
        '
        'MN107
        '
        Me.MN107.Image = CType(resources.GetObject("MN107.Image"), System.Drawing.Image)
        Me.MN107.Name = "MN107"
        Me.MN107.Size = New System.Drawing.Size(155, 22)
        Me.MN107.Text = "画面(&E)"
        '
        'MN108
        '
        Me.MN108.Image = My.Resources.Resources.Music_Note_Single_16
        Me.MN108.Name = "MN108"
        Me.MN108.Size = New System.Drawing.Size(155, 22)
        Me.MN108.Text = "サウンド(&F)"
        '
        'MMB04
        '
        Me.MMB04.Name = "MMB04"
        Me.MMB04.Size = New System.Drawing.Size(155, 22)
        Me.MMB04.Text = "マイク(&G)"
        '
        'MB02
        '
        Me.MB02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN201, Me.MN202, Me.MN203, Me.MN204, Me.MN205, Me.MN206, Me.MN207, Me.MN208, Me.MN209, Me.MN210})
        Me.MB02.Name = "MB02"
        Me.MB02.Size = New System.Drawing.Size(70, 20)
        Me.MB02.Text = "設定２(&C)"
        '
        'MN201
        '
        Me.MN201.Name = "MN201"
        Me.MN201.Size = New System.Drawing.Size(168, 22)
        Me.MN201.Text = "表示テキスト(&A)"
        '
        'MN202
        '
        Me.MN202.Image = My.Resources.Resources.画像
        Me.MN202.Name = "MN202"
        Me.MN202.Size = New System.Drawing.Size(168, 22)
        Me.MN202.Text = "表示画像(&B)"
        '
        'MN203
        '
        Me.MN203.Image = My.Resources.Resources.Music_Note_Single_16
        Me.MN203.Name = "MN203"
        Me.MN203.Size = New System.Drawing.Size(168, 22)
        Me.MN203.Text = "当落音(&C)"
        '
        'MN204
        '
        Me.MN204.Name = "MN204"
        Me.MN204.Size = New System.Drawing.Size(168, 22)
        Me.MN204.Text = "背景他(&D)"
        '
        'MN205
        '
        Me.MN205.Name = "MN205"
        Me.MN205.Size = New System.Drawing.Size(168, 22)
        Me.MN205.Text = "待機(&E)"
        '
        'MN206
        '
        Me.MN206.Name = "MN206"
        Me.MN206.Size = New System.Drawing.Size(168, 22)
        Me.MN206.Text = "効果(&F)"
        '
        'MN207
        '
        Me.MN207.Name = "MN207"
        Me.MN207.Size = New System.Drawing.Size(168, 22)
        Me.MN207.Text = "リーチ配分(&G)"
        '
        'MN208
        '
        Me.MN208.Name = "MN208"
        Me.MN208.Size = New System.Drawing.Size(168, 22)
        Me.MN208.Text = "複数抽選(&H)"
        '
        'MN209
        '
        Me.MN209.Name = "MN209"
        Me.MN209.Size = New System.Drawing.Size(168, 22)
        Me.MN209.Text = "ドラムサイズ・位置(&I)"
        '
        'MN210
        '
        Me.MN210.Name = "MN210"
        Me.MN210.Size = New System.Drawing.Size(168, 22)
        Me.MN210.Text = "ドラムスピード(&J)"
        '
        'MB03
        '
        Me.MB03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN301, Me.MN302, Me.MN304, Me.MN303LINE, Me.MN305, Me.MN306})
        Me.MB03.Name = "MB03"
        Me.MB03.Size = New System.Drawing.Size(62, 20)
        Me.MB03.Text = "ツール(&D)"
        '
        'MN301
        '
        Me.MN301.Image = My.Resources.Resources.ActivityReports
        Me.MN301.Name = "MN301"
        Me.MN301.Size = New System.Drawing.Size(178, 22)
        Me.MN301.Text = "抽選ログ(&A)"
        '
        'MN302
        '
        Me.MN302.Name = "MN302"
        Me.MN302.Size = New System.Drawing.Size(178, 22)
        Me.MN302.Text = "シミュレーション(&B)"
        '
        'MN304
        '
        Me.MN304.Name = "MN304"
        Me.MN304.Size = New System.Drawing.Size(178, 22)
        Me.MN304.Text = "スケジュール(&D)"
        '
        'MN303LINE
        '
        Me.MN303LINE.Name = "MN303LINE"
        Me.MN303LINE.Size = New System.Drawing.Size(175, 6)
        '
        'MN305
        '
        Me.MN305.Name = "MN305"
        Me.MN305.Size = New System.Drawing.Size(178, 22)
        Me.MN305.Text = "設定初期化・動作(&E)"
        '
        'MN306
        '
        Me.MN306.Name = "MN306"
        Me.MN306.Size = New System.Drawing.Size(178, 22)
        Me.MN306.Text = "カスタマイズ(&F)"
        '
        'MB04
        '
        Me.MB04.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MN401, Me.MN402})
        Me.MB04.Name = "MB04"
        Me.MB04.Size = New System.Drawing.Size(65, 20)
        Me.MB04.Text = "ヘルプ(&H)"
        '
        'MN401
        '
        Me.MN401.Image = My.Resources.Resources.help1
        Me.MN401.Name = "MN401"
        Me.MN401.Size = New System.Drawing.Size(158, 22)
        Me.MN401.Text = "ヘルプ(&H)"
        '
        'MN402
        '
        Me.MN402.Name = "MN402"
        Me.MN402.Size = New System.Drawing.Size(158, 22)
        Me.MN402.Text = "バージョン情報(&A)"
        '
        'LB1
        '
        Me.LB1.AutoSize = True
        Me.LB1.BackColor = System.Drawing.Color.Transparent
        Me.LB1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB1.Location = New System.Drawing.Point(12, 41)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(177, 19)
        Me.LB1.TabIndex = 1
        Me.LB1.Text = "スロット型抽選ソフト"
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.BackColor = System.Drawing.Color.Transparent
        Me.LB2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.Location = New System.Drawing.Point(38, 82)
        Me.LB2.Name = "LB2"
        Me.LB2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB2.Size = New System.Drawing.Size(204, 13)
        Me.LB2.TabIndex = 2
        Me.LB2.Text = "SLLOT Ver1.31 for Windows 11/10"
        '
        'LB3
        '
        Me.LB3.AutoSize = True
        Me.LB3.BackColor = System.Drawing.Color.Transparent
        Me.LB3.Font = New System.Drawing.Font("MS UI Gothic", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB3.ForeColor = System.Drawing.Color.Green
        Me.LB3.Location = New System.Drawing.Point(41, 105)
        Me.LB3.Name = "LB3"
        Me.LB3.Size = New System.Drawing.Size(256, 53)
        Me.LB3.TabIndex = 3
        Me.LB3.Text = "すろろっと５"
        '
        'LB7
        '
        Me.LB7.AutoSize = True
        Me.LB7.BackColor = System.Drawing.Color.Transparent
        Me.LB7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB7.Location = New System.Drawing.Point(13, 207)
        Me.LB7.Name = "LB7"
        Me.LB7.Size = New System.Drawing.Size(250, 15)
        Me.LB7.TabIndex = 4
        Me.LB7.Text = "Copyright (C) Valrenex.Ltd 1997-2023"
        '
        'LB5
        '
        Me.LB5.AutoSize = True
        Me.LB5.BackColor = System.Drawing.Color.Transparent
        Me.LB5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB5.Location = New System.Drawing.Point(13, 183)
        Me.LB5.Name = "LB5"
        Me.LB5.Size = New System.Drawing.Size(80, 15)
        Me.LB5.TabIndex = 5
        Me.LB5.Text = "試用モード"
        '
        'LBTM
        '
        Me.LBTM.AutoSize = True
        Me.LBTM.BackColor = System.Drawing.Color.Transparent
        Me.LBTM.Location = New System.Drawing.Point(400, 210)
        Me.LBTM.Name = "LBTM"
        Me.LBTM.Size = New System.Drawing.Size(63, 12)
        Me.LBTM.TabIndex = 6
        Me.LBTM.Text = "<hh:mm:ss>"
        '
        'TM1
        '
        Me.TM1.Interval = 1000
        '
        'PIC1
        '
        Me.PIC1.Location = New System.Drawing.Point(413, 158)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(47, 40)
        Me.PIC1.TabIndex = 7
        Me.PIC1.TabStop = False
        '
        'Sltmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(472, 232)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.LBTM)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Sltmenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "すろろっと５"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MB00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN001 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN002 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN003 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN004 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN101 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN102 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMB01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN106 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN107 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN108 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN201 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN202 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN203 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN302 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN305 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN306 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MB04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN401 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN402 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents LBTM As System.Windows.Forms.Label
    Friend WithEvents TM1 As System.Windows.Forms.Timer
    Friend WithEvents MMB02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMB03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MMB04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN301 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN204 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN205 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN206 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN207 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN208 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN001LINE As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN002LINE As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN003LINE As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MMB01LINE As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN303LINE As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MN304 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN209 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MN210 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
End Class
