<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltHyo_Tk
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PIC1 = New System.Windows.Forms.PictureBox()
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PIC1
        '
        Me.PIC1.BackColor = System.Drawing.Color.Black
        Me.PIC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PIC1.Name = "PIC1"
        Me.PIC1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC1.TabStop = False
        '
        'SltHyo_Tk
        '
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.PIC1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "SltHyo_Tk"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "待機画面"
        Me.TopMost = True
        CType(Me.PIC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PIC1 As System.Windows.Forms.PictureBox
End Class
