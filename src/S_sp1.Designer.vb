<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB0 = New System.Windows.Forms.Label()
        Me.TXT0 = New System.Windows.Forms.TextBox()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.LB3 = New System.Windows.Forms.Label()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.LB4 = New System.Windows.Forms.Label()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.LB5 = New System.Windows.Forms.Label()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.LB6 = New System.Windows.Forms.Label()
        Me.TXT6 = New System.Windows.Forms.TextBox()
        Me.LB7 = New System.Windows.Forms.Label()
        Me.TXT7 = New System.Windows.Forms.TextBox()
        Me.LB8 = New System.Windows.Forms.Label()
        Me.TXT8 = New System.Windows.Forms.TextBox()
        Me.LB9 = New System.Windows.Forms.Label()
        Me.TXT9 = New System.Windows.Forms.TextBox()
        Me.LB10 = New System.Windows.Forms.Label()
        Me.TXT10 = New System.Windows.Forms.TextBox()
        Me.LB11 = New System.Windows.Forms.Label()
        Me.TXT11 = New System.Windows.Forms.TextBox()
        Me.LB12 = New System.Windows.Forms.Label()
        Me.TXT12 = New System.Windows.Forms.TextBox()
        Me.LB13 = New System.Windows.Forms.Label()
        Me.TXT13 = New System.Windows.Forms.TextBox()
        Me.LB14 = New System.Windows.Forms.Label()
        Me.TXT14 = New System.Windows.Forms.TextBox()
        Me.LB15 = New System.Windows.Forms.Label()
        Me.TXT15 = New System.Windows.Forms.TextBox()
        Me.LBH0 = New System.Windows.Forms.Label()
        Me.TXH0 = New System.Windows.Forms.TextBox()
        Me.LBH1 = New System.Windows.Forms.Label()
        Me.TXH1 = New System.Windows.Forms.TextBox()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LB0, TXT0
        '
        Me.LB0.AutoSize = True
        Me.LB0.Location = New System.Drawing.Point(12, 15)
        Me.LB0.Name = "LB0"
        Me.LB0.Text = "1"
        Me.TXT0.Location = New System.Drawing.Point(44, 12)
        Me.TXT0.Name = "TXT0"
        Me.TXT0.Size = New System.Drawing.Size(240, 22)
        '
        'LB1, TXT1
        '
        Me.LB1.AutoSize = True
        Me.LB1.Location = New System.Drawing.Point(12, 45)
        Me.LB1.Name = "LB1"
        Me.LB1.Text = "2"
        Me.TXT1.Location = New System.Drawing.Point(44, 42)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(240, 22)
        '
        'LB2, TXT2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Location = New System.Drawing.Point(12, 75)
        Me.LB2.Name = "LB2"
        Me.LB2.Text = "3"
        Me.TXT2.Location = New System.Drawing.Point(44, 72)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(240, 22)
        '
        'LB3, TXT3
        '
        Me.LB3.AutoSize = True
        Me.LB3.Location = New System.Drawing.Point(12, 105)
        Me.LB3.Name = "LB3"
        Me.LB3.Text = "4"
        Me.TXT3.Location = New System.Drawing.Point(44, 102)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(240, 22)
        '
        'LB4, TXT4
        '
        Me.LB4.AutoSize = True
        Me.LB4.Location = New System.Drawing.Point(12, 135)
        Me.LB4.Name = "LB4"
        Me.LB4.Text = "5"
        Me.TXT4.Location = New System.Drawing.Point(44, 132)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(240, 22)
        '
        'LB5, TXT5
        '
        Me.LB5.AutoSize = True
        Me.LB5.Location = New System.Drawing.Point(12, 165)
        Me.LB5.Name = "LB5"
        Me.LB5.Text = "6"
        Me.TXT5.Location = New System.Drawing.Point(44, 162)
        Me.TXT5.Name = "TXT5"
        Me.TXT5.Size = New System.Drawing.Size(240, 22)
        '
        'LB6, TXT6
        '
        Me.LB6.AutoSize = True
        Me.LB6.Location = New System.Drawing.Point(12, 195)
        Me.LB6.Name = "LB6"
        Me.LB6.Text = "7"
        Me.TXT6.Location = New System.Drawing.Point(44, 192)
        Me.TXT6.Name = "TXT6"
        Me.TXT6.Size = New System.Drawing.Size(240, 22)
        '
        'LB7, TXT7
        '
        Me.LB7.AutoSize = True
        Me.LB7.Location = New System.Drawing.Point(12, 225)
        Me.LB7.Name = "LB7"
        Me.LB7.Text = "8"
        Me.TXT7.Location = New System.Drawing.Point(44, 222)
        Me.TXT7.Name = "TXT7"
        Me.TXT7.Size = New System.Drawing.Size(240, 22)
        '
        'LB8, TXT8
        '
        Me.LB8.AutoSize = True
        Me.LB8.Location = New System.Drawing.Point(302, 15)
        Me.LB8.Name = "LB8"
        Me.LB8.Text = "9"
        Me.TXT8.Location = New System.Drawing.Point(334, 12)
        Me.TXT8.Name = "TXT8"
        Me.TXT8.Size = New System.Drawing.Size(240, 22)
        '
        'LB9, TXT9
        '
        Me.LB9.AutoSize = True
        Me.LB9.Location = New System.Drawing.Point(302, 45)
        Me.LB9.Name = "LB9"
        Me.LB9.Text = "10"
        Me.TXT9.Location = New System.Drawing.Point(334, 42)
        Me.TXT9.Name = "TXT9"
        Me.TXT9.Size = New System.Drawing.Size(240, 22)
        '
        'LB10, TXT10
        '
        Me.LB10.AutoSize = True
        Me.LB10.Location = New System.Drawing.Point(302, 75)
        Me.LB10.Name = "LB10"
        Me.LB10.Text = "11"
        Me.TXT10.Location = New System.Drawing.Point(334, 72)
        Me.TXT10.Name = "TXT10"
        Me.TXT10.Size = New System.Drawing.Size(240, 22)
        '
        'LB11, TXT11
        '
        Me.LB11.AutoSize = True
        Me.LB11.Location = New System.Drawing.Point(302, 105)
        Me.LB11.Name = "LB11"
        Me.LB11.Text = "12"
        Me.TXT11.Location = New System.Drawing.Point(334, 102)
        Me.TXT11.Name = "TXT11"
        Me.TXT11.Size = New System.Drawing.Size(240, 22)
        '
        'LB12, TXT12
        '
        Me.LB12.AutoSize = True
        Me.LB12.Location = New System.Drawing.Point(302, 135)
        Me.LB12.Name = "LB12"
        Me.LB12.Text = "13"
        Me.TXT12.Location = New System.Drawing.Point(334, 132)
        Me.TXT12.Name = "TXT12"
        Me.TXT12.Size = New System.Drawing.Size(240, 22)
        '
        'LB13, TXT13
        '
        Me.LB13.AutoSize = True
        Me.LB13.Location = New System.Drawing.Point(302, 165)
        Me.LB13.Name = "LB13"
        Me.LB13.Text = "14"
        Me.TXT13.Location = New System.Drawing.Point(334, 162)
        Me.TXT13.Name = "TXT13"
        Me.TXT13.Size = New System.Drawing.Size(240, 22)
        '
        'LB14, TXT14
        '
        Me.LB14.AutoSize = True
        Me.LB14.Location = New System.Drawing.Point(302, 195)
        Me.LB14.Name = "LB14"
        Me.LB14.Text = "15"
        Me.TXT14.Location = New System.Drawing.Point(334, 192)
        Me.TXT14.Name = "TXT14"
        Me.TXT14.Size = New System.Drawing.Size(240, 22)
        '
        'LB15, TXT15
        '
        Me.LB15.AutoSize = True
        Me.LB15.Location = New System.Drawing.Point(302, 225)
        Me.LB15.Name = "LB15"
        Me.LB15.Text = "16"
        Me.TXT15.Location = New System.Drawing.Point(334, 222)
        Me.TXT15.Name = "TXT15"
        Me.TXT15.Size = New System.Drawing.Size(240, 22)
        '
        'LBH0, TXH0
        '
        Me.LBH0.AutoSize = True
        Me.LBH0.Location = New System.Drawing.Point(12, 273)
        Me.LBH0.Name = "LBH0"
        Me.LBH0.Text = "リーチ後のハズレ"
        Me.TXH0.Location = New System.Drawing.Point(150, 270)
        Me.TXH0.Name = "TXH0"
        Me.TXH0.Size = New System.Drawing.Size(300, 22)
        '
        'LBH1, TXH1
        '
        Me.LBH1.AutoSize = True
        Me.LBH1.Location = New System.Drawing.Point(12, 303)
        Me.LBH1.Name = "LBH1"
        Me.LBH1.Text = "ハズレ"
        Me.TXH1.Location = New System.Drawing.Point(150, 300)
        Me.TXH1.Name = "TXH1"
        Me.TXH1.Size = New System.Drawing.Size(300, 22)
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(494, 300)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'S_sp1
        '
        Me.ClientSize = New System.Drawing.Size(594, 337)
        Me.Controls.Add(Me.LB0)
        Me.Controls.Add(Me.TXT0)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.LB3)
        Me.Controls.Add(Me.TXT3)
        Me.Controls.Add(Me.LB4)
        Me.Controls.Add(Me.TXT4)
        Me.Controls.Add(Me.LB5)
        Me.Controls.Add(Me.TXT5)
        Me.Controls.Add(Me.LB6)
        Me.Controls.Add(Me.TXT6)
        Me.Controls.Add(Me.LB7)
        Me.Controls.Add(Me.TXT7)
        Me.Controls.Add(Me.LB8)
        Me.Controls.Add(Me.TXT8)
        Me.Controls.Add(Me.LB9)
        Me.Controls.Add(Me.TXT9)
        Me.Controls.Add(Me.LB10)
        Me.Controls.Add(Me.TXT10)
        Me.Controls.Add(Me.LB11)
        Me.Controls.Add(Me.TXT11)
        Me.Controls.Add(Me.LB12)
        Me.Controls.Add(Me.TXT12)
        Me.Controls.Add(Me.LB13)
        Me.Controls.Add(Me.TXT13)
        Me.Controls.Add(Me.LB14)
        Me.Controls.Add(Me.TXT14)
        Me.Controls.Add(Me.LB15)
        Me.Controls.Add(Me.TXT15)
        Me.Controls.Add(Me.LBH0)
        Me.Controls.Add(Me.TXH0)
        Me.Controls.Add(Me.LBH1)
        Me.Controls.Add(Me.TXH1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－表示テキスト"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB0 As System.Windows.Forms.Label
    Friend WithEvents TXT0 As System.Windows.Forms.TextBox
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents LB3 As System.Windows.Forms.Label
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents LB4 As System.Windows.Forms.Label
    Friend WithEvents TXT4 As System.Windows.Forms.TextBox
    Friend WithEvents LB5 As System.Windows.Forms.Label
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents LB6 As System.Windows.Forms.Label
    Friend WithEvents TXT6 As System.Windows.Forms.TextBox
    Friend WithEvents LB7 As System.Windows.Forms.Label
    Friend WithEvents TXT7 As System.Windows.Forms.TextBox
    Friend WithEvents LB8 As System.Windows.Forms.Label
    Friend WithEvents TXT8 As System.Windows.Forms.TextBox
    Friend WithEvents LB9 As System.Windows.Forms.Label
    Friend WithEvents TXT9 As System.Windows.Forms.TextBox
    Friend WithEvents LB10 As System.Windows.Forms.Label
    Friend WithEvents TXT10 As System.Windows.Forms.TextBox
    Friend WithEvents LB11 As System.Windows.Forms.Label
    Friend WithEvents TXT11 As System.Windows.Forms.TextBox
    Friend WithEvents LB12 As System.Windows.Forms.Label
    Friend WithEvents TXT12 As System.Windows.Forms.TextBox
    Friend WithEvents LB13 As System.Windows.Forms.Label
    Friend WithEvents TXT13 As System.Windows.Forms.TextBox
    Friend WithEvents LB14 As System.Windows.Forms.Label
    Friend WithEvents TXT14 As System.Windows.Forms.TextBox
    Friend WithEvents LB15 As System.Windows.Forms.Label
    Friend WithEvents TXT15 As System.Windows.Forms.TextBox
    Friend WithEvents LBH0 As System.Windows.Forms.Label
    Friend WithEvents TXH0 As System.Windows.Forms.TextBox
    Friend WithEvents LBH1 As System.Windows.Forms.Label
    Friend WithEvents TXH1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
