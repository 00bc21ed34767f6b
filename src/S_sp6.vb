''' <summary>
''' 効果 (group 9): the drum frame's flashing (WakuUse, WakuW) with three colours and an interval
''' for each of the drawing's sets, Waku_GO(0) spinning, (1) a reach, (2) a win: WakuCol(3 * set to
''' 3 * set + 2), WakuInt1 to 3 (×10 ms, a timer's interval, so 1 at least); the result screens
''' and how many seconds the drums stand still before them; the closing summary.
''' </summary>
Public Class S_sp6

    Private Sub S_sp6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead9()
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        CHK1.Checked = WakuUse
        For I As Integer = 0 To 8
            Me.Controls("CmdC" & I).BackColor = ColorTranslator.FromWin32(WakuCol(I))
        Next
        NUM1.Value = WakuInt1
        NUM2.Value = WakuInt2
        NUM3.Value = WakuInt3
        NUMW.Value = WakuW
        CHKA.Checked = アタリ表示
        CHKH.Checked = ハズレ表示
        NUMA.Value = アタリ静止時間
        NUMH.Value = ハズレ静止時間
        CHKE.Checked = 終了表示
    End Sub

    Private Sub up_data()
        WakuUse = CHK1.Checked
        For I As Integer = 0 To 8
            WakuCol(I) = ColorTranslator.ToOle(Me.Controls("CmdC" & I).BackColor)
        Next
        WakuInt1 = NUM1.Value
        WakuInt2 = NUM2.Value
        WakuInt3 = NUM3.Value
        WakuW = NUMW.Value
        アタリ表示 = CHKA.Checked
        ハズレ表示 = CHKH.Checked
        アタリ静止時間 = NUMA.Value
        ハズレ静止時間 = NUMH.Value
        終了表示 = CHKE.Checked
    End Sub

    ''' <summary>Each colour button shows its colour and opens ColorDialog1 on it.</summary>
    Private Sub CmdC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdC0.Click, CmdC1.Click, CmdC2.Click, CmdC3.Click, CmdC4.Click, CmdC5.Click, CmdC6.Click, CmdC7.Click, CmdC8.Click
        With Me.ColorDialog1
            .AllowFullOpen = True
            .Color = sender.BackColor
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then sender.BackColor = .Color
        End With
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
        Call A_kankyou.KanSet9()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
