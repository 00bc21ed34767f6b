<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd4
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GB1 = New System.Windows.Forms.GroupBox()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.OP3 = New System.Windows.Forms.RadioButton()
        Me.GB2 = New System.Windows.Forms.GroupBox()
        Me.OP4 = New System.Windows.Forms.RadioButton()
        Me.OP5 = New System.Windows.Forms.RadioButton()
        Me.OP6 = New System.Windows.Forms.RadioButton()
        Me.OP7 = New System.Windows.Forms.RadioButton()
        Me.GB3 = New System.Windows.Forms.GroupBox()
        Me.OP8 = New System.Windows.Forms.RadioButton()
        Me.OP9 = New System.Windows.Forms.RadioButton()
        Me.OP10 = New System.Windows.Forms.RadioButton()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.CK2 = New System.Windows.Forms.CheckBox()
        Me.CK3 = New System.Windows.Forms.CheckBox()
        Me.CK4 = New System.Windows.Forms.CheckBox()
        Me.CK5 = New System.Windows.Forms.CheckBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.GB1.Location = New System.Drawing.Point(12, 12)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(420, 56)
        Me.GB1.Text = "停止方法"
        Me.OP1.Location = New System.Drawing.Point(16, 22)
        Me.OP1.Name = "OP1"
        Me.OP1.Size = New System.Drawing.Size(120, 24)
        Me.OP1.Text = "自動"
        Me.OP2.Location = New System.Drawing.Point(140, 22)
        Me.OP2.Name = "OP2"
        Me.OP2.Size = New System.Drawing.Size(120, 24)
        Me.OP2.Text = "ボタン"
        Me.OP3.Location = New System.Drawing.Point(264, 22)
        Me.OP3.Name = "OP3"
        Me.OP3.Size = New System.Drawing.Size(120, 24)
        Me.OP3.Text = "マイク"
        Me.GB2.Location = New System.Drawing.Point(12, 76)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(420, 56)
        Me.GB2.Text = "回転方向"
        Me.OP4.Location = New System.Drawing.Point(16, 22)
        Me.OP4.Name = "OP4"
        Me.OP4.Size = New System.Drawing.Size(90, 24)
        Me.OP4.Text = "順"
        Me.OP5.Location = New System.Drawing.Point(110, 22)
        Me.OP5.Name = "OP5"
        Me.OP5.Size = New System.Drawing.Size(90, 24)
        Me.OP5.Text = "逆"
        Me.OP6.Location = New System.Drawing.Point(204, 22)
        Me.OP6.Name = "OP6"
        Me.OP6.Size = New System.Drawing.Size(90, 24)
        Me.OP6.Text = "交互"
        Me.OP7.Location = New System.Drawing.Point(298, 22)
        Me.OP7.Name = "OP7"
        Me.OP7.Size = New System.Drawing.Size(110, 24)
        Me.OP7.Text = "ランダム"
        Me.GB3.Location = New System.Drawing.Point(12, 140)
        Me.GB3.Name = "GB3"
        Me.GB3.Size = New System.Drawing.Size(420, 56)
        Me.GB3.Text = "スタートロック"
        Me.OP8.Location = New System.Drawing.Point(16, 22)
        Me.OP8.Name = "OP8"
        Me.OP8.Size = New System.Drawing.Size(120, 24)
        Me.OP8.Text = "しない"
        Me.OP9.Location = New System.Drawing.Point(140, 22)
        Me.OP9.Name = "OP9"
        Me.OP9.Size = New System.Drawing.Size(120, 24)
        Me.OP9.Text = "右クリック"
        Me.OP10.Location = New System.Drawing.Point(264, 22)
        Me.OP10.Name = "OP10"
        Me.OP10.Size = New System.Drawing.Size(120, 24)
        Me.OP10.Text = "中クリック"
        Me.CK1.AutoSize = True
        Me.CK1.Location = New System.Drawing.Point(20, 208)
        Me.CK1.Name = "CK1"
        Me.CK1.Text = "ストップボタンを使う"
        Me.CK2.AutoSize = True
        Me.CK2.Location = New System.Drawing.Point(230, 208)
        Me.CK2.Name = "CK2"
        Me.CK2.Text = "マウスを使う"
        Me.CK3.AutoSize = True
        Me.CK3.Location = New System.Drawing.Point(20, 236)
        Me.CK3.Name = "CK3"
        Me.CK3.Text = "マウスの範囲を制限する"
        Me.CK4.AutoSize = True
        Me.CK4.Location = New System.Drawing.Point(230, 236)
        Me.CK4.Name = "CK4"
        Me.CK4.Text = "当選状況を表示する"
        Me.CK5.AutoSize = True
        Me.CK5.Location = New System.Drawing.Point(20, 264)
        Me.CK5.Name = "CK5"
        Me.CK5.Text = "抽選ログを記録する"
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(20, 298)
        Me.LB1.Name = "LB1"
        Me.LB1.Text = "停止時間(秒)"
        Me.NUM1.Location = New System.Drawing.Point(140, 294)
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(60, 22)
        Me.NUM1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUM1.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.CmdUpd.Location = New System.Drawing.Point(340, 330)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(92, 28)
        Me.CmdUpd.Text = "登録(&U)"
        Me.GB1.Controls.Add(Me.OP1)
        Me.GB1.Controls.Add(Me.OP2)
        Me.GB1.Controls.Add(Me.OP3)
        Me.GB2.Controls.Add(Me.OP4)
        Me.GB2.Controls.Add(Me.OP5)
        Me.GB2.Controls.Add(Me.OP6)
        Me.GB2.Controls.Add(Me.OP7)
        Me.GB3.Controls.Add(Me.OP8)
        Me.GB3.Controls.Add(Me.OP9)
        Me.GB3.Controls.Add(Me.OP10)
        '
        'S_rnd4
        '
        Me.ClientSize = New System.Drawing.Size(444, 370)
        Me.Controls.Add(Me.GB1)
        Me.Controls.Add(Me.GB2)
        Me.Controls.Add(Me.GB3)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.CK2)
        Me.Controls.Add(Me.CK3)
        Me.Controls.Add(Me.CK4)
        Me.Controls.Add(Me.CK5)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.CmdUpd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "動作"
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GB1 As System.Windows.Forms.GroupBox
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents OP3 As System.Windows.Forms.RadioButton
    Friend WithEvents GB2 As System.Windows.Forms.GroupBox
    Friend WithEvents OP4 As System.Windows.Forms.RadioButton
    Friend WithEvents OP5 As System.Windows.Forms.RadioButton
    Friend WithEvents OP6 As System.Windows.Forms.RadioButton
    Friend WithEvents OP7 As System.Windows.Forms.RadioButton
    Friend WithEvents GB3 As System.Windows.Forms.GroupBox
    Friend WithEvents OP8 As System.Windows.Forms.RadioButton
    Friend WithEvents OP9 As System.Windows.Forms.RadioButton
    Friend WithEvents OP10 As System.Windows.Forms.RadioButton
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents CK2 As System.Windows.Forms.CheckBox
    Friend WithEvents CK3 As System.Windows.Forms.CheckBox
    Friend WithEvents CK4 As System.Windows.Forms.CheckBox
    Friend WithEvents CK5 As System.Windows.Forms.CheckBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
