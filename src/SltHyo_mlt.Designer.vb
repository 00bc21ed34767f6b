<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltHyo_mlt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LV1 = New System.Windows.Forms.ListView()
        Me.CH1 = New System.Windows.Forms.ColumnHeader()
        Me.CH2 = New System.Windows.Forms.ColumnHeader()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LV1
        '
        Me.LV1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH1, Me.CH2})
        Me.LV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV1.FullRowSelect = True
        Me.LV1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV1.Name = "LV1"
        Me.LV1.View = System.Windows.Forms.View.Details
        '
        '
        Me.CH1.Text = "回"
        Me.CH1.Width = 80
        Me.CH2.Text = "結果"
        Me.CH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.CH2.Width = 300
        '
        'LB1
        '
        Me.LB1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(420, 40)
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SltHyo_mlt
        '
        Me.ClientSize = New System.Drawing.Size(420, 480)
        Me.Controls.Add(Me.LV1)
        Me.Controls.Add(Me.LB1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SltHyo_mlt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "複数抽選結果"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LV1 As System.Windows.Forms.ListView
    Friend WithEvents CH1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LB1 As System.Windows.Forms.Label
End Class
