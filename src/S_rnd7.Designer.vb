<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd7
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.NUM1 = New System.Windows.Forms.NumericUpDown()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.NUM2 = New System.Windows.Forms.NumericUpDown()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.CmdTst = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(20, 20)
        Me.LB1.Name = "LB1"
        Me.LB1.Text = "スタートの音量"
        Me.NUM1.Location = New System.Drawing.Point(170, 16)
        Me.NUM1.Name = "NUM1"
        Me.NUM1.Size = New System.Drawing.Size(90, 22)
        Me.NUM1.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(20, 54)
        Me.LB2.Name = "LB2"
        Me.LB2.Text = "ノイズカット(%)"
        Me.NUM2.Location = New System.Drawing.Point(170, 50)
        Me.NUM2.Name = "NUM2"
        Me.NUM2.Size = New System.Drawing.Size(90, 22)
        Me.NUM2.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.CK1.AutoSize = True
        Me.CK1.Location = New System.Drawing.Point(20, 86)
        Me.CK1.Name = "CK1"
        Me.CK1.Text = "音量を表示する"
        Me.CmdTst.Location = New System.Drawing.Point(20, 120)
        Me.CmdTst.Name = "CmdTst"
        Me.CmdTst.Size = New System.Drawing.Size(120, 28)
        Me.CmdTst.Text = "録音テスト"
        Me.CmdUpd.Location = New System.Drawing.Point(230, 120)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(92, 28)
        Me.CmdUpd.Text = "登録(&U)"
        '
        'S_rnd7
        '
        Me.ClientSize = New System.Drawing.Size(340, 164)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.NUM1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.NUM2)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.CmdTst)
        Me.Controls.Add(Me.CmdUpd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "マイク"
        CType(Me.NUM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUM2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents NUM1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents NUM2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents CmdTst As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
