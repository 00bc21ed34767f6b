<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_spa
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LBT = New System.Windows.Forms.Label()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.NUM2 = New System.Windows.Forms.NumericUpDown()
        Me.NUM3 = New System.Windows.Forms.NumericUpDown()
        Me.LBT2 = New System.Windows.Forms.Label()
        Me.LBK1 = New System.Windows.Forms.Label()
        Me.NUMK1 = New System.Windows.Forms.NumericUpDown()
        Me.LBK1B = New System.Windows.Forms.Label()
        Me.LBK3 = New System.Windows.Forms.Label()
        Me.NUMK3 = New System.Windows.Forms.NumericUpDown()
        Me.LBK3B = New System.Windows.Forms.Label()
        Me.LBD = New System.Windows.Forms.Label()
        Me.NUMD = New System.Windows.Forms.NumericUpDown()
        Me.LBD2 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.LBT.AutoSize = True
        Me.LBT.Location = New System.Drawing.Point(12, 15)
        Me.LBT.Name = "LBT"
        Me.LBT.Text = "最高速度 (左・中・右)"
        Me.NUM1.Location = New System.Drawing.Point(190, 12)
        Me.NUM1.Minimum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(60, 22)
        Me.NUM2.Location = New System.Drawing.Point(256, 12)
        Me.NUM2.Minimum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.NUM2.Name = "NUM2"
        Me.NUM2.Size = New System.Drawing.Size(60, 22)
        Me.NUM3.Location = New System.Drawing.Point(322, 12)
        Me.NUM3.Minimum = New Decimal(New Integer() {11, 0, 0, 0})
        Me.NUM3.Name = "NUM3"
        Me.NUM3.Size = New System.Drawing.Size(60, 22)
        Me.LBT2.AutoSize = True
        Me.LBT2.Location = New System.Drawing.Point(190, 40)
        Me.LBT2.Name = "LBT2"
        Me.LBT2.Text = "大きいほどゆっくり回ります。"
        Me.LBK1.AutoSize = True
        Me.LBK1.Location = New System.Drawing.Point(12, 71)
        Me.LBK1.Name = "LBK1"
        Me.LBK1.Text = "回転間隔"
        Me.NUMK1.Location = New System.Drawing.Point(190, 68)
        Me.NUMK1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUMK1.Name = "NUMK1"
        Me.NUMK1.Size = New System.Drawing.Size(60, 22)
        Me.LBK1B.AutoSize = True
        Me.LBK1B.Location = New System.Drawing.Point(256, 71)
        Me.LBK1B.Name = "LBK1B"
        Me.LBK1B.Text = "ミリ秒"
        Me.LBK3.AutoSize = True
        Me.LBK3.Location = New System.Drawing.Point(12, 103)
        Me.LBK3.Name = "LBK3"
        Me.LBK3.Text = "リーチ中の回転間隔"
        Me.NUMK3.Location = New System.Drawing.Point(190, 100)
        Me.NUMK3.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUMK3.Name = "NUMK3"
        Me.NUMK3.Size = New System.Drawing.Size(60, 22)
        Me.LBK3B.AutoSize = True
        Me.LBK3B.Location = New System.Drawing.Point(256, 103)
        Me.LBK3B.Name = "LBK3B"
        Me.LBK3B.Text = "ミリ秒"
        Me.LBD.AutoSize = True
        Me.LBD.Location = New System.Drawing.Point(12, 135)
        Me.LBD.Name = "LBD"
        Me.LBD.Text = "動作間隔"
        Me.NUMD.Location = New System.Drawing.Point(190, 132)
        Me.NUMD.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NUMD.Name = "NUMD"
        Me.NUMD.Size = New System.Drawing.Size(60, 22)
        Me.LBD2.AutoSize = True
        Me.LBD2.Location = New System.Drawing.Point(256, 135)
        Me.LBD2.Name = "LBD2"
        Me.LBD2.Text = "回 (次のドラムが動き出すまで)"
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(392, 168)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'S_spa
        '
        Me.ClientSize = New System.Drawing.Size(492, 205)
        Me.Controls.Add(Me.LBT)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.NUM2)
        Me.Controls.Add(Me.NUM3)
        Me.Controls.Add(Me.LBT2)
        Me.Controls.Add(Me.LBK1)
        Me.Controls.Add(Me.NUMK1)
        Me.Controls.Add(Me.LBK1B)
        Me.Controls.Add(Me.LBK3)
        Me.Controls.Add(Me.NUMK3)
        Me.Controls.Add(Me.LBK3B)
        Me.Controls.Add(Me.LBD)
        Me.Controls.Add(Me.NUMD)
        Me.Controls.Add(Me.LBD2)
        Me.Controls.Add(Me.CmdUpd)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_spa"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－ドラムスピード"
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMK3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LBT As System.Windows.Forms.Label
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUM3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBT2 As System.Windows.Forms.Label
    Friend WithEvents LBK1 As System.Windows.Forms.Label
    Friend WithEvents NUMK1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBK1B As System.Windows.Forms.Label
    Friend WithEvents LBK3 As System.Windows.Forms.Label
    Friend WithEvents NUMK3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBK3B As System.Windows.Forms.Label
    Friend WithEvents LBD As System.Windows.Forms.Label
    Friend WithEvents NUMD As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBD2 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
