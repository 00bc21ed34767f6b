<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ata_hyo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LV1 = New System.Windows.Forms.ListView()
        Me.CH1 = New System.Windows.Forms.ColumnHeader()
        Me.CH2 = New System.Windows.Forms.ColumnHeader()
        Me.CH3 = New System.Windows.Forms.ColumnHeader()
        Me.CH4 = New System.Windows.Forms.ColumnHeader()
        Me.LB1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LV1
        '
        Me.LV1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH1, Me.CH2, Me.CH3, Me.CH4})
        Me.LV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV1.FullRowSelect = True
        Me.LV1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV1.Name = "LV1"
        Me.LV1.View = System.Windows.Forms.View.Details
        '
        'CH1 - CH4
        '
        Me.CH1.Text = "賞"
        Me.CH1.Width = 200
        Me.CH2.Text = "当選"
        Me.CH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CH2.Width = 110
        Me.CH3.Text = "本数"
        Me.CH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CH3.Width = 110
        Me.CH4.Text = "残り"
        Me.CH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CH4.Width = 110
        '
        'LB1
        '
        Me.LB1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(560, 40)
        Me.LB1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ata_hyo
        '
        Me.ClientSize = New System.Drawing.Size(560, 480)
        Me.Controls.Add(Me.LV1)
        Me.Controls.Add(Me.LB1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ata_hyo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "当選状況"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LV1 As System.Windows.Forms.ListView
    Friend WithEvents CH1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LB1 As System.Windows.Forms.Label
End Class
