<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_rnd1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Text = "本数設定"
    End Sub
End Class
