<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SltHyo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Text = "抽選結果"
    End Sub
End Class
