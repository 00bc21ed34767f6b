<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd3
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.CmdS1 = New System.Windows.Forms.Button()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.LB1.Location = New System.Drawing.Point(20, 16)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(300, 20)
        Me.LB1.Text = ""
        Me.PIC1.Location = New System.Drawing.Point(20, 44)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(200, 400)
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LB2.Location = New System.Drawing.Point(236, 44)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(250, 80)
        Me.LB2.Text = "図柄を上から順に並べた縦長の画像を選んでください。"
        Me.CmdS1.Location = New System.Drawing.Point(236, 130)
        Me.CmdS1.Name = "CmdS1"
        Me.CmdS1.Size = New System.Drawing.Size(92, 28)
        Me.CmdS1.Text = "参照"
        Me.CK1.AutoSize = True
        Me.CK1.Location = New System.Drawing.Point(236, 180)
        Me.CK1.Name = "CK1"
        Me.CK1.Text = "左・中・右で別の画像を使う"
        Me.CmdUpd.Location = New System.Drawing.Point(394, 416)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(92, 28)
        Me.CmdUpd.Text = "登録(&U)"
        '
        'S_rnd3
        '
        Me.ClientSize = New System.Drawing.Size(500, 460)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.CmdS1)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.CmdUpd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ドラム画像"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB1 As System.Windows.Forms.Label
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents LB2 As System.Windows.Forms.Label
    Friend WithEvents CmdS1 As System.Windows.Forms.Button
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
