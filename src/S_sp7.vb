''' <summary>
''' リーチ配分 (group A): 特殊リーチ (% of reaches with a special pattern), the shares of the patterns
''' (SpKakuRL 0-4: a win's patterns 11-15, the rest 16; 6-8: a loss's patterns 21-23, the rest 24;
''' 5 unused), リーチ確率 (%), ReachCut (tiers from this number up get no reach effects) and
''' リーチ時間 (seconds). Data_cr picks a pattern by running sums of the shares over 0-99, so a set
''' whose shares pass 100 leaves its later patterns unreachable and is refused.
''' </summary>
Public Class S_sp7

    Private Sub S_sp7_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_sp7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanReadA()
            DL_DATA()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub DL_DATA()
        NUMT.Value = 特殊リーチ
        For Each I As Integer In {0, 1, 2, 3, 4, 6, 7, 8}
            CType(Me.Controls("NUMR" & I), NumericUpDown).Value = SpKakuRL(I)
        Next
        NUMP.Value = リーチ確率
        NUMC.Value = ReachCut
        NUMS.Value = リーチ時間
    End Sub

    Private Sub up_data()
        特殊リーチ = NUMT.Value
        For Each I As Integer In {0, 1, 2, 3, 4, 6, 7, 8}
            SpKakuRL(I) = CType(Me.Controls("NUMR" & I), NumericUpDown).Value
        Next
        リーチ確率 = NUMP.Value
        ReachCut = NUMC.Value
        リーチ時間 = NUMS.Value
    End Sub

    ''' <summary>The sum of the shares NUMR(I1) to NUMR(I2).</summary>
    Private Function Goukei(ByVal I1 As Integer, ByVal I2 As Integer) As Integer
        Dim Sum As Integer
        For I As Integer = I1 To I2
            Sum += CType(Me.Controls("NUMR" & I), NumericUpDown).Value
        Next
        Return Sum
    End Function

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        If Goukei(0, 4) > 100 Or Goukei(6, 8) > 100 Then
            MsgBox("模様の配分は合計100%までにしてください。", MsgBoxStyle.Exclamation, "入力エラー")
            Exit Sub
        End If
        On Error GoTo ERR1
        RTNCODE = MsgBox("設定を登録しますか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub
        Call up_data()
        Call A_kankyou.KanSetA()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
