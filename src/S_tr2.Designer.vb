<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_tr2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LV1 = New System.Windows.Forms.ListView()
        Me.CH1 = New System.Windows.Forms.ColumnHeader()
        Me.CH2 = New System.Windows.Forms.ColumnHeader()
        Me.CH3 = New System.Windows.Forms.ColumnHeader()
        Me.CH4 = New System.Windows.Forms.ColumnHeader()
        Me.CH5 = New System.Windows.Forms.ColumnHeader()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.CmdStart = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LV1
        '
        Me.LV1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH1, Me.CH2, Me.CH3, Me.CH4, Me.CH5})
        Me.LV1.FullRowSelect = True
        Me.LV1.GridLines = True
        Me.LV1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV1.Location = New System.Drawing.Point(8, 8)
        Me.LV1.Name = "LV1"
        Me.LV1.Size = New System.Drawing.Size(504, 300)
        Me.LV1.View = System.Windows.Forms.View.Details
        '
        'CH1 - CH5
        '
        Me.CH1.Text = "賞"
        Me.CH1.Width = 160
        Me.CH2.Text = "残り本数"
        Me.CH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CH2.Width = 80
        Me.CH3.Text = "当選"
        Me.CH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CH3.Width = 80
        Me.CH4.Text = "初回(番号)"
        Me.CH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CH4.Width = 80
        Me.CH5.Text = "最終(番号)"
        Me.CH5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CH5.Width = 80
        '
        'LB1
        '
        Me.LB1.Location = New System.Drawing.Point(8, 322)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(390, 20)
        Me.LB1.Text = "残りの抽選を基本確率でシミュレーションします。"
        '
        'CmdStart
        '
        Me.CmdStart.Location = New System.Drawing.Point(416, 316)
        Me.CmdStart.Name = "CmdStart"
        Me.CmdStart.Size = New System.Drawing.Size(96, 28)
        Me.CmdStart.Text = "開始(&S)"
        Me.CmdStart.UseVisualStyleBackColor = True
        '
        'S_tr2
        '
        Me.ClientSize = New System.Drawing.Size(520, 352)
        Me.Controls.Add(Me.LV1)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.CmdStart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_tr2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "シミュレーション"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LV1 As System.Windows.Forms.ListView
    Friend WithEvents CH1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents CmdStart As System.Windows.Forms.Button
End Class
