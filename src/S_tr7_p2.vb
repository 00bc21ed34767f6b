''' <summary>
''' パスワード (before the カスタマイズ screen while the customisation is on): CzKaiJyo becomes True
''' only when the password typed is CzCode; a wrong one is refused and the box stays open.
''' </summary>
Public Class S_tr7_p2

    Private Sub S_tr7_p2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        If TXT1.Text <> CzCode Then
            MsgBox("パスワードが違います。", MsgBoxStyle.Exclamation, "パスワード")
            TXT1.SelectAll()
            TXT1.Focus()
            Exit Sub
        End If
        CzKaiJyo = True
        Close()
    End Sub

    Private Sub CmdCan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCan.Click
        Close()
    End Sub

End Class
