<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp9
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.OPS1 = New System.Windows.Forms.RadioButton()
        Me.OPS2 = New System.Windows.Forms.RadioButton()
        Me.NUMS = New System.Windows.Forms.NumericUpDown()
        Me.LBS = New System.Windows.Forms.Label()
        Me.GB2 = New System.Windows.Forms.GroupBox()
        Me.OPP1 = New System.Windows.Forms.RadioButton()
        Me.OPP2 = New System.Windows.Forms.RadioButton()
        Me.LBX = New System.Windows.Forms.Label()
        Me.NUMX = New System.Windows.Forms.NumericUpDown()
        Me.LBY = New System.Windows.Forms.Label()
        Me.NUMY = New System.Windows.Forms.NumericUpDown()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.LBG = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.NUMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GB1: DrmSizeA, DrmSizeValue
        '
        Me.GB1.Location = New System.Drawing.Point(12, 12)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(310, 90)
        Me.GB1.Text = "ドラムの大きさ"
        Me.GB1.Controls.Add(Me.OPS1)
        Me.GB1.Controls.Add(Me.OPS2)
        Me.GB1.Controls.Add(Me.NUMS)
        Me.GB1.Controls.Add(Me.LBS)
        Me.OPS1.AutoSize = True
        Me.OPS1.Location = New System.Drawing.Point(12, 24)
        Me.OPS1.Name = "OPS1"
        Me.OPS1.Text = "画面に合わせる"
        Me.OPS1.UseVisualStyleBackColor = True
        Me.OPS2.AutoSize = True
        Me.OPS2.Location = New System.Drawing.Point(12, 56)
        Me.OPS2.Name = "OPS2"
        Me.OPS2.Text = "指定"
        Me.OPS2.UseVisualStyleBackColor = True
        Me.NUMS.Location = New System.Drawing.Point(120, 54)
        Me.NUMS.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NUMS.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUMS.Name = "NUMS"
        Me.NUMS.Size = New System.Drawing.Size(70, 22)
        Me.LBS.AutoSize = True
        Me.LBS.Location = New System.Drawing.Point(196, 58)
        Me.LBS.Name = "LBS"
        Me.LBS.Text = "ドット (1コマ)"
        '
        'GB2: DrmPlaceA, DrmPlaceX, DrmPlaceY
        '
        Me.GB2.Location = New System.Drawing.Point(12, 112)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(310, 90)
        Me.GB2.Text = "ドラムの位置"
        Me.GB2.Controls.Add(Me.OPP1)
        Me.GB2.Controls.Add(Me.OPP2)
        Me.GB2.Controls.Add(Me.LBX)
        Me.GB2.Controls.Add(Me.NUMX)
        Me.GB2.Controls.Add(Me.LBY)
        Me.GB2.Controls.Add(Me.NUMY)
        Me.OPP1.AutoSize = True
        Me.OPP1.Location = New System.Drawing.Point(12, 24)
        Me.OPP1.Name = "OPP1"
        Me.OPP1.Text = "中央"
        Me.OPP1.UseVisualStyleBackColor = True
        Me.OPP2.AutoSize = True
        Me.OPP2.Location = New System.Drawing.Point(12, 56)
        Me.OPP2.Name = "OPP2"
        Me.OPP2.Text = "指定"
        Me.OPP2.UseVisualStyleBackColor = True
        Me.LBX.AutoSize = True
        Me.LBX.Location = New System.Drawing.Point(100, 58)
        Me.LBX.Name = "LBX"
        Me.LBX.Text = "X"
        Me.NUMX.Location = New System.Drawing.Point(120, 54)
        Me.NUMX.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NUMX.Name = "NUMX"
        Me.NUMX.Size = New System.Drawing.Size(70, 22)
        Me.LBY.AutoSize = True
        Me.LBY.Location = New System.Drawing.Point(200, 58)
        Me.LBY.Name = "LBY"
        Me.LBY.Text = "Y"
        Me.NUMY.Location = New System.Drawing.Point(220, 54)
        Me.NUMY.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NUMY.Name = "NUMY"
        Me.NUMY.Size = New System.Drawing.Size(70, 22)
        '
        'PIC1: the screen and the drum frame
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC1.Location = New System.Drawing.Point(334, 18)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(320, 180)
        Me.PIC1.TabStop = False
        Me.LBG.AutoSize = True
        Me.LBG.Location = New System.Drawing.Point(334, 214)
        Me.LBG.Name = "LBG"
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(566, 214)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'S_sp9
        '
        Me.ClientSize = New System.Drawing.Size(666, 251)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.LBG)
        Me.Controls.Add(Me.CmdUpd)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp9"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－ドラムサイズ・位置"
        CType(Me.NUMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents OPS1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPS2 As System.Windows.Forms.RadioButton
    Friend WithEvents NUMS As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBS As System.Windows.Forms.Label
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents OPP1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPP2 As System.Windows.Forms.RadioButton
    Friend WithEvents LBX As System.Windows.Forms.Label
    Friend WithEvents NUMX As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBY As System.Windows.Forms.Label
    Friend WithEvents NUMY As System.Windows.Forms.NumericUpDown
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents LBG As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
