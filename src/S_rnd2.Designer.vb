<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DG1 = New System.Windows.Forms.DataGridView()
        Me.CK1 = New System.Windows.Forms.CheckBox()
        Me.OP1 = New System.Windows.Forms.RadioButton()
        Me.OP2 = New System.Windows.Forms.RadioButton()
        Me.CK2 = New System.Windows.Forms.CheckBox()
        Me.TXTS1 = New System.Windows.Forms.TextBox()
        Me.LBT1 = New System.Windows.Forms.Label()
        Me.TXTE1 = New System.Windows.Forms.TextBox()
        Me.CK3 = New System.Windows.Forms.CheckBox()
        Me.TXTS2 = New System.Windows.Forms.TextBox()
        Me.LBT2 = New System.Windows.Forms.Label()
        Me.TXTE2 = New System.Windows.Forms.TextBox()
        Me.CK4 = New System.Windows.Forms.CheckBox()
        Me.NUMS1 = New System.Windows.Forms.NumericUpDown()
        Me.LBN1 = New System.Windows.Forms.Label()
        Me.NUME1 = New System.Windows.Forms.NumericUpDown()
        Me.CK5 = New System.Windows.Forms.CheckBox()
        Me.NUMS2 = New System.Windows.Forms.NumericUpDown()
        Me.LBN2 = New System.Windows.Forms.Label()
        Me.NUME2 = New System.Windows.Forms.NumericUpDown()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUME1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUME2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.DG1.Location = New System.Drawing.Point(12, 12)
        Me.DG1.Name = "DG1"
        Me.DG1.Size = New System.Drawing.Size(760, 300)
        Me.DG1.AllowUserToAddRows = False
        Me.DG1.AllowUserToDeleteRows = False
        Me.DG1.RowHeadersVisible = False
        Me.DG1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.CK1.AutoSize = True
        Me.CK1.Location = New System.Drawing.Point(20, 324)
        Me.CK1.Name = "CK1"
        Me.CK1.Text = "確率1を使う"
        Me.OP1.AutoSize = True
        Me.OP1.Location = New System.Drawing.Point(20, 356)
        Me.OP1.Name = "OP1"
        Me.OP1.Text = "時間帯で切り替える"
        Me.OP2.AutoSize = True
        Me.OP2.Location = New System.Drawing.Point(380, 356)
        Me.OP2.Name = "OP2"
        Me.OP2.Text = "抽選番号で切り替える"
        Me.CK2.AutoSize = True
        Me.CK2.Location = New System.Drawing.Point(20, 388)
        Me.CK2.Name = "CK2"
        Me.CK2.Text = "確率2"
        Me.TXTS1.Location = New System.Drawing.Point(110, 386)
        Me.TXTS1.Name = "TXTS1"
        Me.TXTS1.Size = New System.Drawing.Size(80, 22)
        Me.LBT1.AutoSize = True
        Me.LBT1.Location = New System.Drawing.Point(196, 388)
        Me.LBT1.Name = "LBT1"
        Me.LBT1.Text = "～"
        Me.TXTE1.Location = New System.Drawing.Point(220, 386)
        Me.TXTE1.Name = "TXTE1"
        Me.TXTE1.Size = New System.Drawing.Size(80, 22)
        Me.CK3.AutoSize = True
        Me.CK3.Location = New System.Drawing.Point(20, 418)
        Me.CK3.Name = "CK3"
        Me.CK3.Text = "確率3"
        Me.TXTS2.Location = New System.Drawing.Point(110, 416)
        Me.TXTS2.Name = "TXTS2"
        Me.TXTS2.Size = New System.Drawing.Size(80, 22)
        Me.LBT2.AutoSize = True
        Me.LBT2.Location = New System.Drawing.Point(196, 418)
        Me.LBT2.Name = "LBT2"
        Me.LBT2.Text = "～"
        Me.TXTE2.Location = New System.Drawing.Point(220, 416)
        Me.TXTE2.Name = "TXTE2"
        Me.TXTE2.Size = New System.Drawing.Size(80, 22)
        Me.CK4.AutoSize = True
        Me.CK4.Location = New System.Drawing.Point(380, 388)
        Me.CK4.Name = "CK4"
        Me.CK4.Text = "確率4"
        Me.NUMS1.Location = New System.Drawing.Point(470, 386)
        Me.NUMS1.Name = "NUMS1"
        Me.NUMS1.Size = New System.Drawing.Size(80, 22)
        Me.NUMS1.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.LBN1.AutoSize = True
        Me.LBN1.Location = New System.Drawing.Point(556, 388)
        Me.LBN1.Name = "LBN1"
        Me.LBN1.Text = "～"
        Me.NUME1.Location = New System.Drawing.Point(580, 386)
        Me.NUME1.Name = "NUME1"
        Me.NUME1.Size = New System.Drawing.Size(80, 22)
        Me.NUME1.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.CK5.AutoSize = True
        Me.CK5.Location = New System.Drawing.Point(380, 418)
        Me.CK5.Name = "CK5"
        Me.CK5.Text = "確率5"
        Me.NUMS2.Location = New System.Drawing.Point(470, 416)
        Me.NUMS2.Name = "NUMS2"
        Me.NUMS2.Size = New System.Drawing.Size(80, 22)
        Me.NUMS2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.LBN2.AutoSize = True
        Me.LBN2.Location = New System.Drawing.Point(556, 418)
        Me.LBN2.Name = "LBN2"
        Me.LBN2.Text = "～"
        Me.NUME2.Location = New System.Drawing.Point(580, 416)
        Me.NUME2.Name = "NUME2"
        Me.NUME2.Size = New System.Drawing.Size(80, 22)
        Me.NUME2.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.CmdUpd.Location = New System.Drawing.Point(680, 450)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(92, 28)
        Me.CmdUpd.Text = "登録(&U)"
        '
        'S_rnd2
        '
        Me.ClientSize = New System.Drawing.Size(784, 490)
        Me.Controls.Add(Me.DG1)
        Me.Controls.Add(Me.CK1)
        Me.Controls.Add(Me.OP1)
        Me.Controls.Add(Me.OP2)
        Me.Controls.Add(Me.CK2)
        Me.Controls.Add(Me.TXTS1)
        Me.Controls.Add(Me.LBT1)
        Me.Controls.Add(Me.TXTE1)
        Me.Controls.Add(Me.CK3)
        Me.Controls.Add(Me.TXTS2)
        Me.Controls.Add(Me.LBT2)
        Me.Controls.Add(Me.TXTE2)
        Me.Controls.Add(Me.CK4)
        Me.Controls.Add(Me.NUMS1)
        Me.Controls.Add(Me.LBN1)
        Me.Controls.Add(Me.NUME1)
        Me.Controls.Add(Me.CK5)
        Me.Controls.Add(Me.NUMS2)
        Me.Controls.Add(Me.LBN2)
        Me.Controls.Add(Me.NUME2)
        Me.Controls.Add(Me.CmdUpd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "確率調整"
        CType(Me.DG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUME1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUME2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DG1 As System.Windows.Forms.DataGridView
    Friend WithEvents CK1 As System.Windows.Forms.CheckBox
    Friend WithEvents OP1 As System.Windows.Forms.RadioButton
    Friend WithEvents OP2 As System.Windows.Forms.RadioButton
    Friend WithEvents CK2 As System.Windows.Forms.CheckBox
    Friend WithEvents TXTS1 As System.Windows.Forms.TextBox
    Friend WithEvents LBT1 As System.Windows.Forms.Label
    Friend WithEvents TXTE1 As System.Windows.Forms.TextBox
    Friend WithEvents CK3 As System.Windows.Forms.CheckBox
    Friend WithEvents TXTS2 As System.Windows.Forms.TextBox
    Friend WithEvents LBT2 As System.Windows.Forms.Label
    Friend WithEvents TXTE2 As System.Windows.Forms.TextBox
    Friend WithEvents CK4 As System.Windows.Forms.CheckBox
    Friend WithEvents NUMS1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBN1 As System.Windows.Forms.Label
    Friend WithEvents NUME1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CK5 As System.Windows.Forms.CheckBox
    Friend WithEvents NUMS2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBN2 As System.Windows.Forms.Label
    Friend WithEvents NUME2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
