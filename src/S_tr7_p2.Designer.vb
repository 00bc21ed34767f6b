<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_tr7_p2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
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
        'TXT1
        '
        Me.TXT1.Location = New System.Drawing.Point(104, 12)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TXT1.Size = New System.Drawing.Size(170, 22)
        Me.TXT1.TabIndex = 0
        '
        'CmdOK
        '
        Me.CmdOK.Location = New System.Drawing.Point(104, 50)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(80, 28)
        Me.CmdOK.TabIndex = 1
        Me.CmdOK.Text = "OK"
        Me.CmdOK.UseVisualStyleBackColor = True
        '
        'CmdCan
        '
        Me.CmdCan.Location = New System.Drawing.Point(194, 50)
        Me.CmdCan.Name = "CmdCan"
        Me.CmdCan.Size = New System.Drawing.Size(80, 28)
        Me.CmdCan.TabIndex = 2
        Me.CmdCan.Text = "キャンセル"
        Me.CmdCan.UseVisualStyleBackColor = True
        '
        'S_tr7_p2
        '
        Me.AcceptButton = Me.CmdOK
        Me.CancelButton = Me.CmdCan
        Me.ClientSize = New System.Drawing.Size(288, 90)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.CmdCan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_tr7_p2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パスワード"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents CmdCan As System.Windows.Forms.Button
End Class
