<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_tr1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LV1 = New System.Windows.Forms.ListView()
        Me.CH1 = New System.Windows.Forms.ColumnHeader()
        Me.CH2 = New System.Windows.Forms.ColumnHeader()
        Me.CH3 = New System.Windows.Forms.ColumnHeader()
        Me.CH4 = New System.Windows.Forms.ColumnHeader()
        Me.CH5 = New System.Windows.Forms.ColumnHeader()
        Me.CH6 = New System.Windows.Forms.ColumnHeader()
        Me.CH7 = New System.Windows.Forms.ColumnHeader()
        Me.CH8 = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'LV1
        '
        Me.LV1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CH1, Me.CH2, Me.CH3, Me.CH4, Me.CH5, Me.CH6, Me.CH7, Me.CH8})
        Me.LV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LV1.FullRowSelect = True
        Me.LV1.GridLines = True
        Me.LV1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.LV1.Name = "LV1"
        Me.LV1.View = System.Windows.Forms.View.Details
        '
        'CH1 - CH8
        '
        Me.CH1.Text = "番号"
        Me.CH1.Width = 60
        Me.CH2.Text = "種別"
        Me.CH2.Width = 70
        Me.CH3.Text = "結果"
        Me.CH3.Width = 140
        Me.CH4.Text = "左"
        Me.CH4.Width = 40
        Me.CH5.Text = "中"
        Me.CH5.Width = 40
        Me.CH6.Text = "右"
        Me.CH6.Width = 40
        Me.CH7.Text = "日時"
        Me.CH7.Width = 140
        Me.CH8.Text = "リーチ"
        Me.CH8.Width = 60
        '
        'S_tr1
        '
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.LV1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_tr1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抽選ログ"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LV1 As System.Windows.Forms.ListView
    Friend WithEvents CH1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents CH8 As System.Windows.Forms.ColumnHeader
End Class
