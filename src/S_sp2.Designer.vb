<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_sp2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LST1 = New System.Windows.Forms.ListBox()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.CmdS1 = New System.Windows.Forms.Button()
        Me.CmdClr = New System.Windows.Forms.Button()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LST1
        '
        Me.LST1.IntegralHeight = False
        Me.LST1.Location = New System.Drawing.Point(12, 12)
        Me.LST1.Name = "LST1"
        Me.LST1.Size = New System.Drawing.Size(200, 352)
        '
        'TXT1
        '
        Me.TXT1.Location = New System.Drawing.Point(224, 12)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(380, 22)
        '
        'CmdS1
        '
        Me.CmdS1.Location = New System.Drawing.Point(612, 11)
        Me.CmdS1.Name = "CmdS1"
        Me.CmdS1.Size = New System.Drawing.Size(70, 25)
        Me.CmdS1.Text = "参照"
        Me.CmdS1.UseVisualStyleBackColor = True
        '
        'CmdClr
        '
        Me.CmdClr.Location = New System.Drawing.Point(690, 11)
        Me.CmdClr.Name = "CmdClr"
        Me.CmdClr.Size = New System.Drawing.Size(70, 25)
        Me.CmdClr.Text = "クリア"
        Me.CmdClr.UseVisualStyleBackColor = True
        '
        'PIC1
        '
        Me.PIC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC1.Location = New System.Drawing.Point(224, 44)
        Me.PIC1.Name = "PIC1"
        Me.PIC1.Size = New System.Drawing.Size(536, 283)
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PIC1.TabStop = False
        '
        'CmdUpd
        '
        Me.CmdUpd.Location = New System.Drawing.Point(672, 339)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(88, 25)
        Me.CmdUpd.Text = "登録(&U)"
        Me.CmdUpd.UseVisualStyleBackColor = True
        '
        'S_sp2
        '
        Me.ClientSize = New System.Drawing.Size(772, 376)
        Me.Controls.Add(Me.LST1)
        Me.Controls.Add(Me.TXT1)
        Me.Controls.Add(Me.CmdS1)
        Me.Controls.Add(Me.CmdClr)
        Me.Controls.Add(Me.PIC1)
        Me.Controls.Add(Me.CmdUpd)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_sp2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "設定2－表示画像"
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LST1 As System.Windows.Forms.ListBox
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents CmdS1 As System.Windows.Forms.Button
    Friend WithEvents CmdClr As System.Windows.Forms.Button
    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
