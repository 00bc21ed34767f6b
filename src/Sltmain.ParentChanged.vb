Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    '<<<<<<<<<  なぞり  >>>>>>>>>

    Private Sub Sltmain_ParentChanged(sender As Object, e As System.EventArgs) Handles Me.ParentChanged

    End Sub

End Class
