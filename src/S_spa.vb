''' <summary>
''' ドラムスピード (group B): 最高速度1 to 3 per drum (the drawing's top step is 10 × cell / 最高速度,
''' so a larger value spins slower; from 11 up, as the drawing starts to slow a drum only between one
''' and two cells from its stop, and a step of a cell or more can pass that), 回転間隔1 and 回転間隔3
''' (ms waited per tick, spinning and in a reach) and 動作間隔 (ticks between the drums' starts).
''' </summary>
Public Class S_spa

    Private Sub S_spa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_spa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanReadB()
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        NUM1.Value = 最高速度1
        NUM2.Value = 最高速度2
        NUM3.Value = 最高速度3
        NUMK1.Value = 回転間隔1
        NUMK3.Value = 回転間隔3
        NUMD.Value = 動作間隔
    End Sub

    Private Sub up_data()
        最高速度1 = NUM1.Value
        最高速度2 = NUM2.Value
        最高速度3 = NUM3.Value
        回転間隔1 = NUMK1.Value
        回転間隔3 = NUMK3.Value
        動作間隔 = NUMD.Value
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        On Error GoTo ERR1
        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub
        Call up_data()
        Call A_kankyou.KanSetB()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
