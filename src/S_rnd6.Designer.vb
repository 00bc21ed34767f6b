<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd6
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.CmdS1 = New System.Windows.Forms.Button()
        Me.CmdT1 = New System.Windows.Forms.Button()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.CmdS2 = New System.Windows.Forms.Button()
        Me.CmdT2 = New System.Windows.Forms.Button()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.CmdS3 = New System.Windows.Forms.Button()
        Me.CmdT3 = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.CK1.AutoSize = True
        Me.CK1.Location = New System.Drawing.Point(20, 16)
        Me.CK1.Name = "CK1"
        Me.CK1.Text = "サウンドを使う"
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(20, 56)
        Me.LB1.Name = "LB1"
        Me.LB1.Text = "回転"
        Me.TXT1.Location = New System.Drawing.Point(90, 52)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(420, 22)
        Me.CmdS1.Location = New System.Drawing.Point(520, 50)
        Me.CmdS1.Name = "CmdS1"
        Me.CmdS1.Size = New System.Drawing.Size(70, 26)
        Me.CmdS1.Text = "参照"
        Me.CmdT1.Location = New System.Drawing.Point(596, 50)
        Me.CmdT1.Name = "CmdT1"
        Me.CmdT1.Size = New System.Drawing.Size(70, 26)
        Me.CmdT1.Text = "テスト"
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(20, 96)
        Me.LB2.Name = "LB2"
        Me.LB2.Text = "停止"
        Me.TXT2.Location = New System.Drawing.Point(90, 92)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(420, 22)
        Me.CmdS2.Location = New System.Drawing.Point(520, 90)
        Me.CmdS2.Name = "CmdS2"
        Me.CmdS2.Size = New System.Drawing.Size(70, 26)
        Me.CmdS2.Text = "参照"
        Me.CmdT2.Location = New System.Drawing.Point(596, 90)
        Me.CmdT2.Name = "CmdT2"
        Me.CmdT2.Size = New System.Drawing.Size(70, 26)
        Me.CmdT2.Text = "テスト"
        Me.LB3.AutoSize = True
        Me.LB3.Location = New System.Drawing.Point(20, 136)
        Me.LB3.Name = "LB3"
        Me.LB3.Text = "リーチ"
        Me.TXT3.Location = New System.Drawing.Point(90, 132)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(420, 22)
        Me.CmdS3.Location = New System.Drawing.Point(520, 130)
        Me.CmdS3.Name = "CmdS3"
        Me.CmdS3.Size = New System.Drawing.Size(70, 26)
        Me.CmdS3.Text = "参照"
        Me.CmdT3.Location = New System.Drawing.Point(596, 130)
        Me.CmdT3.Name = "CmdT3"
        Me.CmdT3.Size = New System.Drawing.Size(70, 26)
        Me.CmdT3.Text = "テスト"
        Me.CmdUpd.Location = New System.Drawing.Point(574, 180)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(92, 28)
        Me.CmdUpd.Text = "登録(&U)"
        '
        'S_rnd6
        '
        Me.ClientSize = New System.Drawing.Size(680, 220)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.CmdS1)
        Me.Controls.Add(Me.CmdT1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.CmdS2)
        Me.Controls.Add(Me.CmdT2)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.CmdS3)
        Me.Controls.Add(Me.CmdT3)
        Me.Controls.Add(Me.CmdUpd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "サウンド"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdS1 As System.Windows.Forms.Button
    Friend WithEvents CmdT1 As System.Windows.Forms.Button
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents CmdS2 As System.Windows.Forms.Button
    Friend WithEvents CmdT2 As System.Windows.Forms.Button
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents CmdS3 As System.Windows.Forms.Button
    Friend WithEvents CmdT3 As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
