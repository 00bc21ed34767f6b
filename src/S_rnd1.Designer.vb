<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LB0 = New System.Windows.Forms.Label()
        Me.NUM0 = New System.Windows.Forms.NumericUpDown()
        Me.LBH0 = New System.Windows.Forms.Label()
        Me.NUMH0 = New System.Windows.Forms.NumericUpDown()
        Me.LBH1 = New System.Windows.Forms.Label()
        Me.NUMH1 = New System.Windows.Forms.NumericUpDown()
        Me.LBH2 = New System.Windows.Forms.Label()
        Me.NUMH2 = New System.Windows.Forms.NumericUpDown()
        Me.LBH3 = New System.Windows.Forms.Label()
        Me.NUMH3 = New System.Windows.Forms.NumericUpDown()
        Me.LBH4 = New System.Windows.Forms.Label()
        Me.NUMH4 = New System.Windows.Forms.NumericUpDown()
        Me.LBH5 = New System.Windows.Forms.Label()
        Me.NUMH5 = New System.Windows.Forms.NumericUpDown()
        Me.LBH6 = New System.Windows.Forms.Label()
        Me.NUMH6 = New System.Windows.Forms.NumericUpDown()
        Me.LBH7 = New System.Windows.Forms.Label()
        Me.NUMH7 = New System.Windows.Forms.NumericUpDown()
        Me.LBH8 = New System.Windows.Forms.Label()
        Me.NUMH8 = New System.Windows.Forms.NumericUpDown()
        Me.LBH9 = New System.Windows.Forms.Label()
        Me.NUMH9 = New System.Windows.Forms.NumericUpDown()
        Me.LBH10 = New System.Windows.Forms.Label()
        Me.NUMH10 = New System.Windows.Forms.NumericUpDown()
        Me.LBH11 = New System.Windows.Forms.Label()
        Me.NUMH11 = New System.Windows.Forms.NumericUpDown()
        Me.LBH12 = New System.Windows.Forms.Label()
        Me.NUMH12 = New System.Windows.Forms.NumericUpDown()
        Me.LBH13 = New System.Windows.Forms.Label()
        Me.NUMH13 = New System.Windows.Forms.NumericUpDown()
        Me.LBH14 = New System.Windows.Forms.Label()
        Me.NUMH14 = New System.Windows.Forms.NumericUpDown()
        Me.LBH15 = New System.Windows.Forms.Label()
        Me.NUMH15 = New System.Windows.Forms.NumericUpDown()
        Me.LBZ = New System.Windows.Forms.Label()
        Me.NUMZ = New System.Windows.Forms.NumericUpDown()
        Me.LBOUT = New System.Windows.Forms.Label()
        Me.CmdUpd = New System.Windows.Forms.Button()
        CType(Me.NUM0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMH15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUMZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.LB0.AutoSize = True
        Me.LB0.Location = New System.Drawing.Point(20, 20)
        Me.LB0.Name = "LB0"
        Me.LB0.Text = "図柄の数"
        Me.NUM0.Location = New System.Drawing.Point(120, 16)
        Me.NUM0.Name = "NUM0"
        Me.NUM0.Size = New System.Drawing.Size(60, 22)
        Me.NUM0.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NUM0.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.LBH0.Location = New System.Drawing.Point(20, 60)
        Me.LBH0.Name = "LBH0"
        Me.LBH0.Size = New System.Drawing.Size(120, 20)
        Me.LBH0.Text = "1"
        Me.NUMH0.Location = New System.Drawing.Point(150, 56)
        Me.NUMH0.Name = "NUMH0"
        Me.NUMH0.Size = New System.Drawing.Size(90, 22)
        Me.NUMH0.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH1.Location = New System.Drawing.Point(20, 90)
        Me.LBH1.Name = "LBH1"
        Me.LBH1.Size = New System.Drawing.Size(120, 20)
        Me.LBH1.Text = "2"
        Me.NUMH1.Location = New System.Drawing.Point(150, 86)
        Me.NUMH1.Name = "NUMH1"
        Me.NUMH1.Size = New System.Drawing.Size(90, 22)
        Me.NUMH1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH2.Location = New System.Drawing.Point(20, 120)
        Me.LBH2.Name = "LBH2"
        Me.LBH2.Size = New System.Drawing.Size(120, 20)
        Me.LBH2.Text = "3"
        Me.NUMH2.Location = New System.Drawing.Point(150, 116)
        Me.NUMH2.Name = "NUMH2"
        Me.NUMH2.Size = New System.Drawing.Size(90, 22)
        Me.NUMH2.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH3.Location = New System.Drawing.Point(20, 150)
        Me.LBH3.Name = "LBH3"
        Me.LBH3.Size = New System.Drawing.Size(120, 20)
        Me.LBH3.Text = "4"
        Me.NUMH3.Location = New System.Drawing.Point(150, 146)
        Me.NUMH3.Name = "NUMH3"
        Me.NUMH3.Size = New System.Drawing.Size(90, 22)
        Me.NUMH3.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH4.Location = New System.Drawing.Point(20, 180)
        Me.LBH4.Name = "LBH4"
        Me.LBH4.Size = New System.Drawing.Size(120, 20)
        Me.LBH4.Text = "5"
        Me.NUMH4.Location = New System.Drawing.Point(150, 176)
        Me.NUMH4.Name = "NUMH4"
        Me.NUMH4.Size = New System.Drawing.Size(90, 22)
        Me.NUMH4.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH5.Location = New System.Drawing.Point(20, 210)
        Me.LBH5.Name = "LBH5"
        Me.LBH5.Size = New System.Drawing.Size(120, 20)
        Me.LBH5.Text = "6"
        Me.NUMH5.Location = New System.Drawing.Point(150, 206)
        Me.NUMH5.Name = "NUMH5"
        Me.NUMH5.Size = New System.Drawing.Size(90, 22)
        Me.NUMH5.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH6.Location = New System.Drawing.Point(20, 240)
        Me.LBH6.Name = "LBH6"
        Me.LBH6.Size = New System.Drawing.Size(120, 20)
        Me.LBH6.Text = "7"
        Me.NUMH6.Location = New System.Drawing.Point(150, 236)
        Me.NUMH6.Name = "NUMH6"
        Me.NUMH6.Size = New System.Drawing.Size(90, 22)
        Me.NUMH6.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH7.Location = New System.Drawing.Point(20, 270)
        Me.LBH7.Name = "LBH7"
        Me.LBH7.Size = New System.Drawing.Size(120, 20)
        Me.LBH7.Text = "8"
        Me.NUMH7.Location = New System.Drawing.Point(150, 266)
        Me.NUMH7.Name = "NUMH7"
        Me.NUMH7.Size = New System.Drawing.Size(90, 22)
        Me.NUMH7.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH8.Location = New System.Drawing.Point(270, 60)
        Me.LBH8.Name = "LBH8"
        Me.LBH8.Size = New System.Drawing.Size(120, 20)
        Me.LBH8.Text = "9"
        Me.NUMH8.Location = New System.Drawing.Point(400, 56)
        Me.NUMH8.Name = "NUMH8"
        Me.NUMH8.Size = New System.Drawing.Size(90, 22)
        Me.NUMH8.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH9.Location = New System.Drawing.Point(270, 90)
        Me.LBH9.Name = "LBH9"
        Me.LBH9.Size = New System.Drawing.Size(120, 20)
        Me.LBH9.Text = "10"
        Me.NUMH9.Location = New System.Drawing.Point(400, 86)
        Me.NUMH9.Name = "NUMH9"
        Me.NUMH9.Size = New System.Drawing.Size(90, 22)
        Me.NUMH9.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH10.Location = New System.Drawing.Point(270, 120)
        Me.LBH10.Name = "LBH10"
        Me.LBH10.Size = New System.Drawing.Size(120, 20)
        Me.LBH10.Text = "11"
        Me.NUMH10.Location = New System.Drawing.Point(400, 116)
        Me.NUMH10.Name = "NUMH10"
        Me.NUMH10.Size = New System.Drawing.Size(90, 22)
        Me.NUMH10.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH11.Location = New System.Drawing.Point(270, 150)
        Me.LBH11.Name = "LBH11"
        Me.LBH11.Size = New System.Drawing.Size(120, 20)
        Me.LBH11.Text = "12"
        Me.NUMH11.Location = New System.Drawing.Point(400, 146)
        Me.NUMH11.Name = "NUMH11"
        Me.NUMH11.Size = New System.Drawing.Size(90, 22)
        Me.NUMH11.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH12.Location = New System.Drawing.Point(270, 180)
        Me.LBH12.Name = "LBH12"
        Me.LBH12.Size = New System.Drawing.Size(120, 20)
        Me.LBH12.Text = "13"
        Me.NUMH12.Location = New System.Drawing.Point(400, 176)
        Me.NUMH12.Name = "NUMH12"
        Me.NUMH12.Size = New System.Drawing.Size(90, 22)
        Me.NUMH12.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH13.Location = New System.Drawing.Point(270, 210)
        Me.LBH13.Name = "LBH13"
        Me.LBH13.Size = New System.Drawing.Size(120, 20)
        Me.LBH13.Text = "14"
        Me.NUMH13.Location = New System.Drawing.Point(400, 206)
        Me.NUMH13.Name = "NUMH13"
        Me.NUMH13.Size = New System.Drawing.Size(90, 22)
        Me.NUMH13.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH14.Location = New System.Drawing.Point(270, 240)
        Me.LBH14.Name = "LBH14"
        Me.LBH14.Size = New System.Drawing.Size(120, 20)
        Me.LBH14.Text = "15"
        Me.NUMH14.Location = New System.Drawing.Point(400, 236)
        Me.NUMH14.Name = "NUMH14"
        Me.NUMH14.Size = New System.Drawing.Size(90, 22)
        Me.NUMH14.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBH15.Location = New System.Drawing.Point(270, 270)
        Me.LBH15.Name = "LBH15"
        Me.LBH15.Size = New System.Drawing.Size(120, 20)
        Me.LBH15.Text = "16"
        Me.NUMH15.Location = New System.Drawing.Point(400, 266)
        Me.NUMH15.Name = "NUMH15"
        Me.NUMH15.Size = New System.Drawing.Size(90, 22)
        Me.NUMH15.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.LBZ.AutoSize = True
        Me.LBZ.Location = New System.Drawing.Point(20, 304)
        Me.LBZ.Name = "LBZ"
        Me.LBZ.Text = "総抽選数"
        Me.NUMZ.Location = New System.Drawing.Point(150, 300)
        Me.NUMZ.Name = "NUMZ"
        Me.NUMZ.Size = New System.Drawing.Size(90, 22)
        Me.NUMZ.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUMZ.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.LBOUT.Location = New System.Drawing.Point(270, 304)
        Me.LBOUT.Name = "LBOUT"
        Me.LBOUT.Size = New System.Drawing.Size(200, 20)
        Me.LBOUT.Text = ""
        Me.CmdUpd.Location = New System.Drawing.Point(400, 340)
        Me.CmdUpd.Name = "CmdUpd"
        Me.CmdUpd.Size = New System.Drawing.Size(92, 28)
        Me.CmdUpd.Text = "登録(&U)"
        '
        'S_rnd1
        '
        Me.ClientSize = New System.Drawing.Size(510, 380)
        Me.Controls.Add(Me.LB0)
        Me.Controls.Add(Me.NUM0)
        Me.Controls.Add(Me.LBH0)
        Me.Controls.Add(Me.NUMH0)
        Me.Controls.Add(Me.LBH1)
        Me.Controls.Add(Me.NUMH1)
        Me.Controls.Add(Me.LBH2)
        Me.Controls.Add(Me.NUMH2)
        Me.Controls.Add(Me.LBH3)
        Me.Controls.Add(Me.NUMH3)
        Me.Controls.Add(Me.LBH4)
        Me.Controls.Add(Me.NUMH4)
        Me.Controls.Add(Me.LBH5)
        Me.Controls.Add(Me.NUMH5)
        Me.Controls.Add(Me.LBH6)
        Me.Controls.Add(Me.NUMH6)
        Me.Controls.Add(Me.LBH7)
        Me.Controls.Add(Me.NUMH7)
        Me.Controls.Add(Me.LBH8)
        Me.Controls.Add(Me.NUMH8)
        Me.Controls.Add(Me.LBH9)
        Me.Controls.Add(Me.NUMH9)
        Me.Controls.Add(Me.LBH10)
        Me.Controls.Add(Me.NUMH10)
        Me.Controls.Add(Me.LBH11)
        Me.Controls.Add(Me.NUMH11)
        Me.Controls.Add(Me.LBH12)
        Me.Controls.Add(Me.NUMH12)
        Me.Controls.Add(Me.LBH13)
        Me.Controls.Add(Me.NUMH13)
        Me.Controls.Add(Me.LBH14)
        Me.Controls.Add(Me.NUMH14)
        Me.Controls.Add(Me.LBH15)
        Me.Controls.Add(Me.NUMH15)
        Me.Controls.Add(Me.LBZ)
        Me.Controls.Add(Me.NUMZ)
        Me.Controls.Add(Me.LBOUT)
        Me.Controls.Add(Me.CmdUpd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_rnd1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "本数設定"
        CType(Me.NUM0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMH15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUMZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB0 As System.Windows.Forms.Label
    Friend WithEvents NUM0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH0 As System.Windows.Forms.Label
    Friend WithEvents NUMH0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH1 As System.Windows.Forms.Label
    Friend WithEvents NUMH1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH2 As System.Windows.Forms.Label
    Friend WithEvents NUMH2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH3 As System.Windows.Forms.Label
    Friend WithEvents NUMH3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH4 As System.Windows.Forms.Label
    Friend WithEvents NUMH4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH5 As System.Windows.Forms.Label
    Friend WithEvents NUMH5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH6 As System.Windows.Forms.Label
    Friend WithEvents NUMH6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH7 As System.Windows.Forms.Label
    Friend WithEvents NUMH7 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH8 As System.Windows.Forms.Label
    Friend WithEvents NUMH8 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH9 As System.Windows.Forms.Label
    Friend WithEvents NUMH9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH10 As System.Windows.Forms.Label
    Friend WithEvents NUMH10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH11 As System.Windows.Forms.Label
    Friend WithEvents NUMH11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH12 As System.Windows.Forms.Label
    Friend WithEvents NUMH12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH13 As System.Windows.Forms.Label
    Friend WithEvents NUMH13 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH14 As System.Windows.Forms.Label
    Friend WithEvents NUMH14 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBH15 As System.Windows.Forms.Label
    Friend WithEvents NUMH15 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBZ As System.Windows.Forms.Label
    Friend WithEvents NUMZ As System.Windows.Forms.NumericUpDown
    Friend WithEvents LBOUT As System.Windows.Forms.Label
    Friend WithEvents CmdUpd As System.Windows.Forms.Button
End Class
