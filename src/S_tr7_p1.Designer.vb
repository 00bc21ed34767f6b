<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_tr7_p1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.CmdOK = New System.Windows.Forms.Button()
        Me.CmdCan = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "パスワード"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "確認入力"
        '
        'TXT1
        '
        Me.TXT1.Location = New System.Drawing.Point(104, 12)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT1.Size = New System.Drawing.Size(170, 22)
        Me.TXT1.TabIndex = 0
        '
        'TXT2
        '
        Me.TXT2.Location = New System.Drawing.Point(104, 44)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT2.Size = New System.Drawing.Size(170, 22)
        Me.TXT2.TabIndex = 1
        '
        'CmdOK
        '
        Me.CmdOK.Location = New System.Drawing.Point(104, 82)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(80, 28)
        Me.CmdOK.TabIndex = 2
        Me.CmdOK.Text = "OK"
        Me.CmdOK.UseVisualStyleBackColor = True
        '
        'CmdCan
        '
        Me.CmdCan.Location = New System.Drawing.Point(194, 82)
        Me.CmdCan.Name = "CmdCan"
        Me.CmdCan.Size = New System.Drawing.Size(80, 28)
        Me.CmdCan.TabIndex = 3
        Me.CmdCan.Text = "キャンセル"
        Me.CmdCan.UseVisualStyleBackColor = True
        '
        'S_tr7_p1
        '
        Me.AcceptButton = Me.CmdOK
        Me.CancelButton = Me.CmdCan
        Me.ClientSize = New System.Drawing.Size(288, 122)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.TXT2)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.CmdCan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_tr7_p1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パスワード設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents CmdCan As System.Windows.Forms.Button
End Class
