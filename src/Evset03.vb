''' <summary>
''' 新規ゲーム: after confirmation, every tier's wins, the losses and the log are cleared and the
''' special odds reset, as the drawing does when its draws are used up (A_main.RndDataInit).
''' </summary>
Public Class Evset03

    Private Sub Evset03_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        On Error GoTo ERR1

        RTNCODE = MsgBox("新規ゲームを始めますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub

        Call RndSetRead()
        Call RndDataInit()
        MsgBox("新規ゲームにしました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

    Private Sub CmdEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEnd.Click
        Me.Close()
    End Sub

End Class
