''' <summary>
''' The standby screen: TkGamFnm full screen while nobody draws, with the standby sound when
''' WaitSndUse. Closes on a click or a key.
''' </summary>
Public Class SltHyo_Tk

    Private Sub SltHyo_Tk_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>The sound stops however the screen goes: closed here, or disposed by the drawing.</summary>
    Private Sub SltHyo_Tk_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        SndSTP()
    End Sub

    Private Sub SltHyo_Tk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Bounds = New Rectangle(0, 0, GAM_W, GAM_H)
        Try
            PIC1.Image = New Bitmap(Image.FromFile(TkGamFnm))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
        WaitSndGO()
    End Sub

    Private Sub SltHyo_Tk_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Close()
    End Sub

    Private Sub PIC1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PIC1.Click
        Close()
    End Sub

End Class
