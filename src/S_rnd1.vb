''' <summary>
''' 本数設定: the number of tiers (Drm_suu), each tier's count (HONSUU) and the total of draws
''' (ZENSUU); the losses are the rest. Registering starts a new game with them.
''' </summary>
Public Class S_rnd1

    ''' <summary>NUMH0 to NUMH15, the count of each tier.</summary>
    Private NUMH(15) As NumericUpDown

    Private Sub S_rnd1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_rnd1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanRead5()
            RndSetRead()
            For i As Integer = 0 To 15
                NUMH(i) = Controls("NUMH" & i)
                NUMH(i).Value = HONSUU(i)
                Controls("LBH" & i).Text = AtaName(i)
                AddHandler NUMH(i).ValueChanged, AddressOf NUM_ValueChanged
            Next
            NUM0.Value = Drm_suu
            NUMZ.Value = ZENSUU
            Call NUM_ValueChanged(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    ''' <summary>The prizes of the tiers in use.</summary>
    Private Function HonGoukei() As Long
        For i As Integer = 0 To NUM0.Value - 1
            HonGoukei += NUMH(i).Value
        Next
    End Function

    ''' <summary>Only the tiers in use can be set; the losses are shown as the rest.</summary>
    Private Sub NUM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NUM0.ValueChanged, NUMZ.ValueChanged
        If NUMH(15) Is Nothing Then Exit Sub
        For i As Integer = 0 To 15
            NUMH(i).Enabled = (i < NUM0.Value)
        Next
        LBOUT.Text = "ハズレ : " & (NUMZ.Value - HonGoukei())
    End Sub

    '----------------------------------------------------------------
    '登録ボタン
    '----------------------------------------------------------------
    Private Sub CmdUpd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpd.Click
        Dim RTNCODE As Long
        On Error GoTo ERR1

        If NUMZ.Value < HonGoukei() Then
            RTNCODE = MsgBox("総抽選数が本数の合計より少なくなっています！", MsgBoxStyle.Exclamation, "登録エラー")
            Exit Sub
        End If
        RTNCODE = MsgBox("設定を登録しますか？" & vbCrLf & "当選数と抽選ログはクリアされます。", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認")
        If RTNCODE <> MsgBoxResult.Yes Then Exit Sub

        Drm_suu = NUM0.Value
        For i As Integer = 0 To 15
            If i < Drm_suu Then HONSUU(i) = NUMH(i).Value Else HONSUU(i) = 0
        Next
        ZENSUU = NUMZ.Value
        KAK_OUT1 = ZENSUU - HonGoukei()
        Call KanriWrite()
        Call RndDataInit()
        MsgBox("登録しました。")
        Me.Close()
        Exit Sub
ERR1:
        RTNCODE = MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "登録エラー")
        Me.Close()
    End Sub

End Class
