<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltHyo_Tk
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Text = "待機画面"
    End Sub
End Class
