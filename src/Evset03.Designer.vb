<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Evset03
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Text = "新規ゲーム"
    End Sub
End Class
