<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp6
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CHK1 = New System.Windows.Forms.CheckBox()
        Me.LBH1 = New System.Windows.Forms.Label()
        Me.LBH2 = New System.Windows.Forms.Label()
        Me.LBW0 = New System.Windows.Forms.Label()
        Me.CmdC0 = New System.Windows.Forms.Button()
        Me.CmdC1 = New System.Windows.Forms.Button()
        Me.CmdC2 = New System.Windows.Forms.Button()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.LBW1 = New System.Windows.Forms.Label()
        Me.CmdC3 = New System.Windows.Forms.Button()
        Me.CmdC4 = New System.Windows.Forms.Button()
        Me.CmdC5 = New System.Windows.Forms.Button()
        Me.NUM2 = New System.Windows.Forms.NumericUpDown()
        Me.LBW2 = New System.Windows.Forms.Label()
        Me.CmdC6 = New System.Windows.Forms.Button()
        Me.CmdC7 = New System.Windows.Forms.Button()
        Me.CmdC8 = New System.Windows.Forms.Button()
        Me.NUM3 = New System.Windows.Forms.NumericUpDown()
        Me.LBWW = New System.Windows.Forms.Label()
        Me.NUMW = New System.Windows.Forms.NumericUpDown()
        Me.LBS = New System.Windows.Forms.Label()
        Me.CHKA = New System.Windows.Forms.CheckBox()
        Me.NUMA = New System.Windows.Forms.NumericUpDown()
        Me.CHKH = New System.Windows.Forms.CheckBox()
        Me.NUMH = New System.Windows.Forms.NumericUpDown()
        Me.CHKE = New System.Windows.Forms.CheckBox()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CHK1, the colour sets and their intervals
        '
        Me.CHK1.AutoSize = True
        Me.CHK1.Location = New System.Drawing.Point(12, 12)
        Me.CHK1.Name = "CHK1"
        Me.CHK1.Text = "ドラム枠を点滅させる"
        Me.CHK1.UseVisualStyleBackColor = True
        Me.LBH1.AutoSize = True
        Me.LBH1.Location = New System.Drawing.Point(110, 44)
        Me.LBH1.Name = "LBH1"
        Me.LBH1.Text = "点滅色"
        Me.LBH2.AutoSize = True
        Me.LBH2.Location = New System.Drawing.Point(260, 44)
        Me.LBH2.Name = "LBH2"
        Me.LBH2.Text = "間隔(×10ms)"
        Me.LBW0.AutoSize = True
        Me.LBW0.Location = New System.Drawing.Point(12, 71)
        Me.LBW0.Name = "LBW0"
        Me.LBW0.Text = "回転中"
        Me.CmdC0.Location = New System.Drawing.Point(110, 68)
        Me.CmdC0.Name = "CmdC0"
        Me.CmdC0.Size = New System.Drawing.Size(40, 24)
        Me.CmdC1.Location = New System.Drawing.Point(158, 68)
        Me.CmdC1.Name = "CmdC1"
        Me.CmdC1.Size = New System.Drawing.Size(40, 24)
        Me.CmdC2.Location = New System.Drawing.Point(206, 68)
        Me.CmdC2.Name = "CmdC2"
        Me.CmdC2.Size = New System.Drawing.Size(40, 24)
        Me.NUM1.Location = New System.Drawing.Point(260, 68)
        Me.NUM1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(60, 22)
        Me.LBW1.AutoSize = True
        Me.LBW1.Location = New System.Drawing.Point(12, 103)
        Me.LBW1.Name = "LBW1"
        Me.LBW1.Text = "リーチ中"
        Me.CmdC3.Location = New System.Drawing.Point(110, 100)
        Me.CmdC3.Name = "CmdC3"
        Me.CmdC3.Size = New System.Drawing.Size(40, 24)
        Me.CmdC4.Location = New System.Drawing.Point(158, 100)
        Me.CmdC4.Name = "CmdC4"
        Me.CmdC4.Size = New System.Drawing.Size(40, 24)
        Me.CmdC5.Location = New System.Drawing.Point(206, 100)
        Me.CmdC5.Name = "CmdC5"
        Me.CmdC5.Size = New System.Drawing.Size(40, 24)
        Me.NUM2.Location = New System.Drawing.Point(260, 100)
        Me.NUM2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUM2.Name = "NUM2"
        Me.NUM2.Size = New System.Drawing.Size(60, 22)
        Me.LBW2.AutoSize = True
        Me.LBW2.Location = New System.Drawing.Point(12, 135)
        Me.LBW2.Name = "LBW2"
        Me.LBW2.Text = "当選時"
        Me.CmdC6.Location = New System.Drawing.Point(110, 132)
        Me.CmdC6.Name = "CmdC6"
        Me.CmdC6.Size = New System.Drawing.Size(40, 24)
        Me.CmdC7.Location = New System.Drawing.Point(158, 132)
        Me.CmdC7.Name = "CmdC7"
        Me.CmdC7.Size = New System.Drawing.Size(40, 24)
        Me.CmdC8.Location = New System.Drawing.Point(206, 132)
        Me.CmdC8.Name = "CmdC8"
        Me.CmdC8.Size = New System.Drawing.Size(40, 24)
        Me.NUM3.Location = New System.Drawing.Point(260, 132)
        Me.NUM3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUM3.Name = "NUM3"
        Me.NUM3.Size = New System.Drawing.Size(60, 22)
        '
        'NUMW, the result screens
        '
        Me.LBWW.AutoSize = True
        Me.LBWW.Location = New System.Drawing.Point(12, 171)
        Me.LBWW.Name = "LBWW"
        Me.LBWW.Text = "枠の幅"
        Me.NUMW.Location = New System.Drawing.Point(110, 168)
        Me.NUMW.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUMW.Name = "NUMW"
        Me.NUMW.Size = New System.Drawing.Size(60, 22)
        Me.LBS.AutoSize = True
        Me.LBS.Location = New System.Drawing.Point(260, 200)
        Me.LBS.Name = "LBS"
        Me.LBS.Text = "静止時間(秒)"
        Me.CHKA.AutoSize = True
        Me.CHKA.Location = New System.Drawing.Point(12, 224)
        Me.CHKA.Name = "CHKA"
        Me.CHKA.Text = "当選結果を表示する"
        Me.CHKA.UseVisualStyleBackColor = True
        Me.NUMA.Location = New System.Drawing.Point(260, 222)
        Me.NUMA.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NUMA.Name = "NUMA"
        Me.NUMA.Size = New System.Drawing.Size(60, 22)
        Me.CHKH.AutoSize = True
        Me.CHKH.Location = New System.Drawing.Point(12, 256)
        Me.CHKH.Name = "CHKH"
        Me.CHKH.Text = "ハズレ結果を表示する"
        Me.CHKH.UseVisualStyleBackColor = True
        Me.NUMH.Location = New System.Drawing.Point(260, 254)
        Me.NUMH.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NUMH.Name = "NUMH"
        Me.NUMH.Size = New System.Drawing.Size(60, 22)
        Me.CHKE.AutoSize = True
        Me.CHKE.Location = New System.Drawing.Point(12, 288)
        Me.CHKE.Name = "CHKE"
        Me.CHKE.Text = "抽選終了時に当選一覧を表示する"
        Me.CHKE.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(300, 320)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'S_sp6
        '
        Me.ClientSize = New System.Drawing.Size(400, 357)
        Me.Controls.Add(Me.CHK1)
        Me.Controls.Add(Me.LBH1)
        Me.Controls.Add(Me.LBH2)
        Me.Controls.Add(Me.LBW0)
        Me.Controls.Add(Me.CmdC0)
        Me.Controls.Add(Me.CmdC1)
        Me.Controls.Add(Me.CmdC2)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.LBW1)
        Me.Controls.Add(Me.CmdC3)
        Me.Controls.Add(Me.CmdC4)
        Me.Controls.Add(Me.CmdC5)
        Me.Controls.Add(Me.NUM2)
        Me.Controls.Add(Me.LBW2)
        Me.Controls.Add(Me.CmdC6)
        Me.Controls.Add(Me.CmdC7)
        Me.Controls.Add(Me.CmdC8)
        Me.Controls.Add(Me.NUM3)
        Me.Controls.Add(Me.LBWW)
        Me.Controls.Add(Me.NUMW)
        Me.Controls.Add(Me.LBS)
        Me.Controls.Add(Me.CHKA)
        Me.Controls.Add(Me.NUMA)
        Me.Controls.Add(Me.CHKH)
        Me.Controls.Add(Me.NUMH)
        Me.Controls.Add(Me.CHKE)
        Me.Controls.Add(Me.CmdUpd)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp6"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－効果"
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CHK1 As System.Windows.Forms.CheckBox
    Friend WithEvents LBH1 As System.Windows.Forms.Label
    Friend WithEvents LBH2 As System.Windows.Forms.Label
    Friend WithEvents LBW0 As System.Windows.Forms.Label
    Friend WithEvents CmdC0 As System.Windows.Forms.Button
    Friend WithEvents CmdC1 As System.Windows.Forms.Button
    Friend WithEvents CmdC2 As System.Windows.Forms.Button
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBW1 As System.Windows.Forms.Label
    Friend WithEvents CmdC3 As System.Windows.Forms.Button
    Friend WithEvents CmdC4 As System.Windows.Forms.Button
    Friend WithEvents CmdC5 As System.Windows.Forms.Button
    Friend WithEvents NUM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBW2 As System.Windows.Forms.Label
    Friend WithEvents CmdC6 As System.Windows.Forms.Button
    Friend WithEvents CmdC7 As System.Windows.Forms.Button
    Friend WithEvents CmdC8 As System.Windows.Forms.Button
    Friend WithEvents NUM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBWW As System.Windows.Forms.Label
    Friend WithEvents NUMW As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBS As System.Windows.Forms.Label
    Friend WithEvents CHKA As System.Windows.Forms.CheckBox
    Friend WithEvents NUMA As System.Windows.Forms.NumericUpDown
    Friend WithEvents CHKH As System.Windows.Forms.CheckBox
    Friend WithEvents NUMH As System.Windows.Forms.NumericUpDown
    Friend WithEvents CHKE As System.Windows.Forms.CheckBox
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
End Class
