<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp3
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.CmdS3 = New System.Windows.Forms.Button()
        Me.CmdT3 = New System.Windows.Forms.Button()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.CmdS4 = New System.Windows.Forms.Button()
        Me.CmdT4 = New System.Windows.Forms.Button()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.CmdS5 = New System.Windows.Forms.Button()
        Me.CmdT5 = New System.Windows.Forms.Button()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LB3, TXT3, CmdS3, CmdT3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Location = New System.Drawing.Point(12, 15)
        Me.LB3.Name = "LB3"
        Me.LB3.Text = "ハズレ"
        Me.TXT3.Location = New System.Drawing.Point(90, 12)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(420, 22)
        Me.CmdS3.Location = New System.Drawing.Point(518, 11)
        Me.CmdS3.Name = "CmdS3"
        Me.CmdS3.Size = New System.Drawing.Size(70, 25)
        Me.CmdS3.Text = "参照"
        Me.CmdS3.UseVisualStyleBackColor = True
        Me.CmdT3.Location = New System.Drawing.Point(596, 11)
        Me.CmdT3.Name = "CmdT3"
        Me.CmdT3.Size = New System.Drawing.Size(70, 25)
        Me.CmdT3.Text = "テスト"
        Me.CmdT3.UseVisualStyleBackColor = True
        '
        'LB4, TXT4, CmdS4, CmdT4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Location = New System.Drawing.Point(12, 49)
        Me.LB4.Name = "LB4"
        Me.LB4.Text = "アタリ"
        Me.TXT4.Location = New System.Drawing.Point(90, 46)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(420, 22)
        Me.CmdS4.Location = New System.Drawing.Point(518, 45)
        Me.CmdS4.Name = "CmdS4"
        Me.CmdS4.Size = New System.Drawing.Size(70, 25)
        Me.CmdS4.Text = "参照"
        Me.CmdS4.UseVisualStyleBackColor = True
        Me.CmdT4.Location = New System.Drawing.Point(596, 45)
        Me.CmdT4.Name = "CmdT4"
        Me.CmdT4.Size = New System.Drawing.Size(70, 25)
        Me.CmdT4.Text = "テスト"
        Me.CmdT4.UseVisualStyleBackColor = True
        '
        'LB5, TXT5, CmdS5, CmdT5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Location = New System.Drawing.Point(12, 83)
        Me.LB5.Name = "LB5"
        Me.LB5.Text = "1番の賞"
        Me.TXT5.Location = New System.Drawing.Point(90, 80)
        Me.TXT5.Name = "TXT5"
        Me.TXT5.Size = New System.Drawing.Size(420, 22)
        Me.CmdS5.Location = New System.Drawing.Point(518, 79)
        Me.CmdS5.Name = "CmdS5"
        Me.CmdS5.Size = New System.Drawing.Size(70, 25)
        Me.CmdS5.Text = "参照"
        Me.CmdS5.UseVisualStyleBackColor = True
        Me.CmdT5.Location = New System.Drawing.Point(596, 79)
        Me.CmdT5.Name = "CmdT5"
        Me.CmdT5.Size = New System.Drawing.Size(70, 25)
        Me.CmdT5.Text = "テスト"
        Me.CmdT5.UseVisualStyleBackColor = True
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(578, 114)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'S_sp3
        '
        Me.ClientSize = New System.Drawing.Size(678, 151)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.CmdS3)
        Me.Controls.Add(Me.CmdT3)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.TXT4)
        Me.Controls.Add(Me.CmdS4)
        Me.Controls.Add(Me.CmdT4)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.CmdS5)
        Me.Controls.Add(Me.CmdT5)
        Me.Controls.Add(Me.CmdUpd)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－当落音"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents CmdS3 As System.Windows.Forms.Button
    Friend WithEvents CmdT3 As System.Windows.Forms.Button
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents TXT4 As System.Windows.Forms.TextBox
    Friend WithEvents CmdS4 As System.Windows.Forms.Button
    Friend WithEvents CmdT4 As System.Windows.Forms.Button
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents CmdS5 As System.Windows.Forms.Button
    Friend WithEvents CmdT5 As System.Windows.Forms.Button
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
