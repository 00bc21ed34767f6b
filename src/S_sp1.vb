''' <summary>
''' 表示テキスト (group 5): each tier's name, which Ata_hyo and SltHyo show, and the lose texts
''' (0 a loss after a reach, 1 a loss). Tiers past Drm_suu are never drawn, so their boxes are off.
''' A text with a double quote is refused: the group file's Input would split it in two.
''' </summary>
Public Class S_sp1

    Private Sub S_sp1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanriRead()
            KanRead5()
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        For I As Integer = 0 To 15
            Me.Controls("TXT" & I).Text = AtaName(I)
            Me.Controls("TXT" & I).Enabled = I < Drm_suu
        Next
        TXH0.Text = HazName(0)
        TXH1.Text = HazName(1)
    End Sub

    Private Sub up_data()
        For I As Integer = 0 To 15
            AtaName(I) = Me.Controls("TXT" & I).Text
        Next
        HazName(0) = TXH0.Text
        HazName(1) = TXH1.Text
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        For Each C As Control In Me.Controls
            If TypeOf C Is TextBox And InStr(C.Text, """") > 0 Then
                C.Focus()
                MsgBox("テキストに "" は使えません。", MsgBoxStyle.Exclamation, "入力エラー")
                Exit Sub
            End If
        Next
        On Error GoTo ERR1
        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub
        Call up_data()
        Call A_kankyou.KanSet5()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
