''' <summary>
''' 動作: how the drums stop (StopHow), turn (RollSyu) and are locked (StartLock), the stop
''' button, the mouse, the prize table, the log and the stop time (settings group 1).
''' </summary>
Public Class S_rnd4

    Private Sub S_rnd4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_rnd4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead1()
            Call DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    ''' <summary>
    ''' StopHow, RollSyu and StartLock pick a button by position. A value past the end of its array
    ''' throws, and S_rnd4_Load then shows LOAD ERR with the later settings left unshown.
    ''' </summary>
    Private Sub DL_DATA()
        Dim OpStop() As RadioButton = {OP1, OP2, OP3}
        Dim OpRoll() As RadioButton = {OP4, OP5, OP6, OP7}
        Dim OpLock() As RadioButton = {OP8, OP9, OP10}
        OpStop(StopHow).Checked = True
        OpRoll(RollSyu).Checked = True
        OpLock(StartLock).Checked = True
        CK1.Checked = ストップ使用
        CK2.Checked = マウス使用
        CK3.Checked = MsAreLmt
        CK4.Checked = 本数表示
        CK5.Checked = LogUse
        ' A stored stop time of 0 or less is shown as 1.
        NUM1.Value = Math.Max(停止時間, 1)
    End Sub

    Private Sub up_data()
        ' FindIndex gives the position of the checked button, or -1 when none is checked.
        StopHow = Array.FindIndex({OP1, OP2, OP3}, Function(o) o.Checked)
        RollSyu = Array.FindIndex({OP4, OP5, OP6, OP7}, Function(o) o.Checked)
        StartLock = Array.FindIndex({OP8, OP9, OP10}, Function(o) o.Checked)
        ストップ使用 = CK1.Checked
        マウス使用 = CK2.Checked
        MsAreLmt = CK3.Checked
        本数表示 = CK4.Checked
        LogUse = CK5.Checked
        停止時間 = NUM1.Value
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        On Error GoTo ERR1

        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub

        ' The fields are filled before KanSet1 so that group 1 is saved with the new values.
        Call up_data()
        Call KanSet1()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
