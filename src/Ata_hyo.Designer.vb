<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ata_hyo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Text = "当選状況"
    End Sub
End Class
