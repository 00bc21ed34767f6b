<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Evset03
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        Me.CmdEnd = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.LB1.Location = New System.Drawing.Point(20, 20)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(380, 40)
        Me.LB1.Text = "当選数と抽選ログをクリアして、新しいゲームを始めます。"
        Me.CmdUpd.Location = New System.Drawing.Point(200, 72)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(96, 28)
        Me.CmdUpd.Text = "実行(&U)"
        Me.CmdEnd.Location = New System.Drawing.Point(304, 72)
        Me.CmdEnd.Name = "CmdEnd"
        Me.CmdEnd.Size = New System.Drawing.Size(96, 28)
        Me.CmdEnd.Text = "キャンセル"
        '
        'Evset03
        '
        Me.ClientSize = New System.Drawing.Size(420, 120)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Controls.Add(Me.CmdEnd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Evset03"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "新規ゲーム"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
    Friend WithEvents CmdEnd As System.Windows.Forms.Button
End Class
