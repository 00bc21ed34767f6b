<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp7
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LBT = New System.Windows.Forms.Label()
        Me.NUMT = New System.Windows.Forms.NumericUpDown()
        Me.LBT2 = New System.Windows.Forms.Label()
        Me.LBA = New System.Windows.Forms.Label()
        Me.NUMR0 = New System.Windows.Forms.NumericUpDown()
        Me.NUMR1 = New System.Windows.Forms.NumericUpDown()
        Me.NUMR2 = New System.Windows.Forms.NumericUpDown()
        Me.NUMR3 = New System.Windows.Forms.NumericUpDown()
        Me.NUMR4 = New System.Windows.Forms.NumericUpDown()
        Me.LBA2 = New System.Windows.Forms.Label()
        Me.LBB = New System.Windows.Forms.Label()
        Me.NUMR6 = New System.Windows.Forms.NumericUpDown()
        Me.NUMR7 = New System.Windows.Forms.NumericUpDown()
        Me.NUMR8 = New System.Windows.Forms.NumericUpDown()
        Me.LBB2 = New System.Windows.Forms.Label()
        Me.LBP = New System.Windows.Forms.Label()
        Me.NUMP = New System.Windows.Forms.NumericUpDown()
        Me.LBP2 = New System.Windows.Forms.Label()
        Me.LBC = New System.Windows.Forms.Label()
        Me.NUMC = New System.Windows.Forms.NumericUpDown()
        Me.LBC2 = New System.Windows.Forms.Label()
        Me.LBS = New System.Windows.Forms.Label()
        Me.NUMS = New System.Windows.Forms.NumericUpDown()
        Me.LBS2 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.NUMT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMR0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMR3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMR4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMR6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMR7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMR8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.LBT.AutoSize = True
        Me.LBT.Location = New System.Drawing.Point(12, 15)
        Me.LBT.Name = "LBT"
        Me.LBT.Text = "特殊リーチ"
        Me.NUMT.Location = New System.Drawing.Point(180, 12)
        Me.NUMT.Name = "NUMT"
        Me.NUMT.Size = New System.Drawing.Size(60, 22)
        Me.LBT2.AutoSize = True
        Me.LBT2.Location = New System.Drawing.Point(250, 15)
        Me.LBT2.Name = "LBT2"
        Me.LBT2.Text = "% (リーチのうち特殊な止まり方になる割合)"
        Me.LBA.AutoSize = True
        Me.LBA.Location = New System.Drawing.Point(12, 47)
        Me.LBA.Name = "LBA"
        Me.LBA.Text = "当選時 模様11～15"
        Me.NUMR0.Location = New System.Drawing.Point(180, 44)
        Me.NUMR0.Name = "NUMR0"
        Me.NUMR0.Size = New System.Drawing.Size(60, 22)
        Me.NUMR1.Location = New System.Drawing.Point(246, 44)
        Me.NUMR1.Name = "NUMR1"
        Me.NUMR1.Size = New System.Drawing.Size(60, 22)
        Me.NUMR2.Location = New System.Drawing.Point(312, 44)
        Me.NUMR2.Name = "NUMR2"
        Me.NUMR2.Size = New System.Drawing.Size(60, 22)
        Me.NUMR3.Location = New System.Drawing.Point(378, 44)
        Me.NUMR3.Name = "NUMR3"
        Me.NUMR3.Size = New System.Drawing.Size(60, 22)
        Me.NUMR4.Location = New System.Drawing.Point(444, 44)
        Me.NUMR4.Name = "NUMR4"
        Me.NUMR4.Size = New System.Drawing.Size(60, 22)
        Me.LBA2.AutoSize = True
        Me.LBA2.Location = New System.Drawing.Point(510, 47)
        Me.LBA2.Name = "LBA2"
        Me.LBA2.Text = "% 残りは模様16"
        Me.LBB.AutoSize = True
        Me.LBB.Location = New System.Drawing.Point(12, 79)
        Me.LBB.Name = "LBB"
        Me.LBB.Text = "ハズレ時 模様21～23"
        Me.NUMR6.Location = New System.Drawing.Point(180, 76)
        Me.NUMR6.Name = "NUMR6"
        Me.NUMR6.Size = New System.Drawing.Size(60, 22)
        Me.NUMR7.Location = New System.Drawing.Point(246, 76)
        Me.NUMR7.Name = "NUMR7"
        Me.NUMR7.Size = New System.Drawing.Size(60, 22)
        Me.NUMR8.Location = New System.Drawing.Point(312, 76)
        Me.NUMR8.Name = "NUMR8"
        Me.NUMR8.Size = New System.Drawing.Size(60, 22)
        Me.LBB2.AutoSize = True
        Me.LBB2.Location = New System.Drawing.Point(378, 79)
        Me.LBB2.Name = "LBB2"
        Me.LBB2.Text = "% 残りは模様24"
        Me.LBP.AutoSize = True
        Me.LBP.Location = New System.Drawing.Point(12, 111)
        Me.LBP.Name = "LBP"
        Me.LBP.Text = "リーチ確率"
        Me.NUMP.Location = New System.Drawing.Point(180, 108)
        Me.NUMP.Name = "NUMP"
        Me.NUMP.Size = New System.Drawing.Size(60, 22)
        Me.LBP2.AutoSize = True
        Me.LBP2.Location = New System.Drawing.Point(250, 111)
        Me.LBP2.Name = "LBP2"
        Me.LBP2.Text = "%"
        Me.LBC.AutoSize = True
        Me.LBC.Location = New System.Drawing.Point(12, 143)
        Me.LBC.Name = "LBC"
        Me.LBC.Text = "リーチ演出"
        Me.NUMC.Location = New System.Drawing.Point(180, 140)
        Me.NUMC.Maximum = New Decimal(New Integer() {17, 0, 0, 0})
        Me.NUMC.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUMC.Name = "NUMC"
        Me.NUMC.Size = New System.Drawing.Size(60, 22)
        Me.LBC2.AutoSize = True
        Me.LBC2.Location = New System.Drawing.Point(250, 143)
        Me.LBC2.Name = "LBC2"
        Me.LBC2.Text = "番以降の賞は演出なし (17: すべて演出)"
        Me.LBS.AutoSize = True
        Me.LBS.Location = New System.Drawing.Point(12, 175)
        Me.LBS.Name = "LBS"
        Me.LBS.Text = "リーチ時間"
        Me.NUMS.Location = New System.Drawing.Point(180, 172)
        Me.NUMS.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NUMS.Name = "NUMS"
        Me.NUMS.Size = New System.Drawing.Size(60, 22)
        Me.LBS2.AutoSize = True
        Me.LBS2.Location = New System.Drawing.Point(250, 175)
        Me.LBS2.Name = "LBS2"
        Me.LBS2.Text = "秒"
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(558, 208)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'S_sp7
        '
        Me.ClientSize = New System.Drawing.Size(658, 245)
        Me.Controls.Add(Me.LBT)
        Me.Controls.Add(Me.NUMT)
        Me.Controls.Add(Me.LBT2)
        Me.Controls.Add(Me.LBA)
        Me.Controls.Add(Me.NUMR0)
        Me.Controls.Add(Me.NUMR1)
        Me.Controls.Add(Me.NUMR2)
        Me.Controls.Add(Me.NUMR3)
        Me.Controls.Add(Me.NUMR4)
        Me.Controls.Add(Me.LBA2)
        Me.Controls.Add(Me.LBB)
        Me.Controls.Add(Me.NUMR6)
        Me.Controls.Add(Me.NUMR7)
        Me.Controls.Add(Me.NUMR8)
        Me.Controls.Add(Me.LBB2)
        Me.Controls.Add(Me.LBP)
        Me.Controls.Add(Me.NUMP)
        Me.Controls.Add(Me.LBP2)
        Me.Controls.Add(Me.LBC)
        Me.Controls.Add(Me.NUMC)
        Me.Controls.Add(Me.LBC2)
        Me.Controls.Add(Me.LBS)
        Me.Controls.Add(Me.NUMS)
        Me.Controls.Add(Me.LBS2)
        Me.Controls.Add(Me.CmdUpd)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp7"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－リーチ配分"
        CType(Me.NUMT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMR0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMR3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMR4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMR6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMR7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMR8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LBT As System.Windows.Forms.Label
    Friend WithEvents NUMT As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBT2 As System.Windows.Forms.Label
    Friend WithEvents LBA As System.Windows.Forms.Label
    Friend WithEvents NUMR0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUMR1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUMR2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUMR3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUMR4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBA2 As System.Windows.Forms.Label
    Friend WithEvents LBB As System.Windows.Forms.Label
    Friend WithEvents NUMR6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUMR7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUMR8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBB2 As System.Windows.Forms.Label
    Friend WithEvents LBP As System.Windows.Forms.Label
    Friend WithEvents NUMP As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBP2 As System.Windows.Forms.Label
    Friend WithEvents LBC As System.Windows.Forms.Label
    Friend WithEvents NUMC As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBC2 As System.Windows.Forms.Label
    Friend WithEvents LBS As System.Windows.Forms.Label
    Friend WithEvents NUMS As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBS2 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
