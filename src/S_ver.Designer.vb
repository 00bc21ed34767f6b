<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_ver
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Text = "バージョン情報"
    End Sub
End Class
