<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_ver
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.CmdID = New System.Windows.Forms.Button()
        Me.CmdOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LB1
        '
        Me.LB1.Location = New System.Drawing.Point(16, 16)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(300, 20)
        '
        'LB2
        '
        Me.LB2.Location = New System.Drawing.Point(16, 44)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(300, 20)
        '
        'CmdID
        '
        Me.CmdID.Location = New System.Drawing.Point(16, 80)
        Me.CmdID.Name = "CmdID"
        Me.CmdID.Size = New System.Drawing.Size(120, 28)
        Me.CmdID.TabIndex = 1
        Me.CmdID.Text = "ユーザーＩＤ(&I)"
        Me.CmdID.UseVisualStyleBackColor = True
        '
        'CmdOK
        '
        Me.CmdOK.Location = New System.Drawing.Point(236, 80)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(80, 28)
        Me.CmdOK.TabIndex = 0
        Me.CmdOK.Text = "OK"
        Me.CmdOK.UseVisualStyleBackColor = True
        '
        'S_ver
        '
        Me.AcceptButton = Me.CmdOK
        Me.CancelButton = Me.CmdOK
        Me.ClientSize = New System.Drawing.Size(332, 122)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.CmdID)
        Me.Controls.Add(Me.CmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_ver"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョン情報"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents CmdID As System.Windows.Forms.Button
    Friend WithEvents CmdOK As System.Windows.Forms.Button
End Class
