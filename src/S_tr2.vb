''' <summary>
''' シミュレーション: runs the draws left in KAKURND1.REC on copies, with the base odds, the way the
''' drawing draws them, and shows for each tier and the losses how many would come out and at which
''' draw numbers first and last. It writes nothing and leaves the counts in memory as they were.
''' </summary>
Public Class S_tr2

    Private Sub S_tr2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub S_tr2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            KanriRead()
            KanRead5()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    '----------------------------------------------------------------
    '開始ボタン
    '----------------------------------------------------------------
    Private Sub CmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStart.Click
        Dim Hon(), Ata(), Ata0(), Zen, Out1, Out2, Out20, AT, Zan, Zan0 As Long
        Dim P1() As Single
        Dim X, P As Single
        Dim Fst(15), Lst(15) As Long
        Dim j As Integer
        Dim Sv() As Object = {HONSUU.Clone(), ATASUU.Clone(), KAK_P1.Clone(), ZENSUU, KAK_OUT1, KAK_OUT2, KAK_OUT3, 残本数, SpKakType}

        Try
            ' The file is read through the globals, which get their own values back at once.
            Try
                RndSetRead()
                Hon = HONSUU.Clone() : Ata = ATASUU.Clone() : P1 = KAK_P1.Clone()
                Zen = ZENSUU : Out1 = KAK_OUT1 : Out2 = KAK_OUT2
            Finally
                HONSUU = Sv(0) : ATASUU = Sv(1) : KAK_P1 = Sv(2) : ZENSUU = Sv(3) : KAK_OUT1 = Sv(4)
                KAK_OUT2 = Sv(5) : KAK_OUT3 = Sv(6) : 残本数 = Sv(7) : SpKakType = Sv(8)
            End Try
            Ata0 = Ata.Clone() : Out20 = Out2 : Zan0 = -1

            Randomize()
            Do
                AT = 0
                For j = 0 To Drm_suu - 1
                    AT += Ata(j)
                Next
                Zan = Zen - (AT + Out2)
                If Zan0 < 0 Then Zan0 = Zan
                If Zan < 1 Then Exit Do
                ' Base odds (確率調整 with TouchON 0): the first tier whose running sum passes X wins.
                X = Rnd() : P = 0
                For j = 0 To Drm_suu - 1
                    P += P1(j)
                    If X < P Then Exit For
                Next
                If j = Drm_suu And Out2 < Out1 Then
                    Out2 += 1
                Else
                    ' No tier with the loss quota used up: the last tier with stock left wins.
                    If j = Drm_suu Then
                        For j = Drm_suu - 1 To 0 Step -1
                            If Hon(j) > Ata(j) Then Exit For
                        Next
                        If j < 0 Then Exit Do
                    End If
                    Ata(j) += 1
                    If Fst(j) = 0 Then Fst(j) = AT + Out2 + 1
                    Lst(j) = AT + Out2 + 1
                End If
                ' 確率変更計算: each tier's odds become its stock left over the draws left.
                If Zan > 1 Then
                    For j = 0 To Drm_suu - 1
                        P1(j) = (Hon(j) - Ata(j)) / (Zan - 1)
                    Next
                End If
            Loop

            LV1.Items.Clear()
            For j = 0 To Drm_suu - 1
                LV1.Items.Add(New ListViewItem({AtaName(j), CStr(Hon(j) - Ata0(j)), CStr(Ata(j) - Ata0(j)), If(Fst(j) > 0, CStr(Fst(j)), ""), If(Lst(j) > 0, CStr(Lst(j)), "")}))
            Next
            LV1.Items.Add(New ListViewItem({HazName(1), CStr(Out1 - Out20), CStr(Out2 - Out20), "", ""}))
            LB1.Text = "残り " & Zan0 & " 回の抽選をシミュレーションしました。"
        Catch ex As Exception
            MsgBox("データが不正です。", MsgBoxStyle.Exclamation, "シミュレーション")
        End Try
    End Sub

End Class
