''' <summary>
''' パスワード設定 (from S_tr7's register button): the customisation password, typed twice. Only a
''' matching, non-empty password sets CzCode and leaves CzSgy at 0, which S_tr7 needs to save;
''' cancel or closing leaves CzSgy at 1.
''' </summary>
Public Class S_tr7_p1

    Private Sub S_tr7_p1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_tr7_p1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CzSgy = 1
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        If TXT1.Text = "" Then
            MsgBox("パスワードを入力してください。", MsgBoxStyle.Exclamation, "パスワード設定")
        ElseIf TXT1.Text <> TXT2.Text Then
            MsgBox("パスワードが一致しません。", MsgBoxStyle.Exclamation, "パスワード設定")
        Else
            CzCode = TXT1.Text
            CzSgy = 0
            Close()
            Exit Sub
        End If
        TXT1.Focus()
    End Sub

    Private Sub CmdCan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCan.Click
        Close()
    End Sub

End Class
