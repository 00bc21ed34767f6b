' Drives the reach animation of the third reel and picks each round's stop symbols and winner from
' probability tables held in shared form fields. Data_cr draws SD1 to SD3 and may force a reach.
' It then hands off to 確率調整 (or the multi-draw routines), which can overwrite all three with a
' winning symbol and update the win counters ATASUU and the non-win counter KAK_OUT2, and finally
' chooses a StopPT pattern. DRM_RCHSTP5 and DRM_RCHSTP6 spin DRMG(2) between the reach symbol SD2
' and a neighbour until the reach time runs out, then settle on SD3. The CHECK_ functions compare
' KAK_OUT2 plus the win totals with ZENSUU to end, reset or refuse a session.
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    '組み合わせ用
    'DRM制御用
    'DRM制御用
    '停止用

    '**********************************************************************
    '     スロットルール　ドラム制御サブルーチン！！
    '**********************************************************************
    Private Sub DRM_RCHSTP5()

        Dim KyokuSabun As Long
        Dim KEKKA1 As Integer
        Dim XSD As Integer
        Dim ReachAction As Boolean
        Dim ReachTyuf As Boolean                                 'リーチ中断フラグ

        ' Picks the symbol next to SD2, one above or one below with even odds, as the alternate
        ' target the reel swings to.
        Randomize()
        If Rnd() < 0.5 Then
            KEKKA1 = SD2 + 1
        Else
            KEKKA1 = SD2 - 1
        End If
        ' Wraps the neighbour into 1..Drm_suu. With Drm_suu = 10, SD2 = 1 on the -1 branch gives
        ' 0, which becomes 10. SD2 = 10 on the +1 branch gives 11, which becomes 1.
        If KEKKA1 = 0 Then KEKKA1 = Drm_suu
        If KEKKA1 > Drm_suu Then KEKKA1 = 1
        ' ReachAction starts True, so the first pass targets SD2 itself and later passes alternate
        ' SD2, KEKKA1, SD2 and so on.
        ReachAction = True                                       '偶数　リーチＯＦＦ
        ReachTyuf = False
        Do
            ' Each pass restarts the state machine at acceleration. NTopAdd3 is 0 after a
            ' completed stop, so later passes accelerate from rest, while the first pass begins
            ' from whatever speed the reel already had.
            DrmActLevel = 20                                     '減速初期値セット
            If ReachAction Then
                XSD = SD2
                ReachAction = False
            Else
                XSD = KEKKA1
                ReachAction = True
            End If
            停止2 = timeGetTime                    'タイマー
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            ' Once the reach has run three seconds past リーチ時間 (measured from 開始2, milliseconds
            ' turned into seconds), this pass aims at the final symbol SD3 instead, and the outer
            ' loop ends after it stops.
            If 経過2 >= (リーチ時間 + 3) Then
                ReachTyuf = True                                     'リーチ中断フラグ＝TRUE
                XSD = SD3
            End If

            Do
                ' FcEnd aborts the animation at once and leaves the reel where it is; 確率調整 sets it
                ' when the session runs out of stock.
                If FcEnd Then Exit Sub
                TMwaitMM(回転間隔3)
                ' The last argument of DrmSabun follows the spin direction: 1 when the offset
                ' grows (DrmForw = 0), 0 when it shrinks.
                If DrmForw = 0 Then
                    ' KyokuSabun is compared below against falling thresholds (2×HeSig, HeSig,
                    ' HeSig/2, 50, 15, 5), so each stage waits until it drops under the next one.
                    KyokuSabun = DrmSabun(NTop3, XSD, 1)
                Else
                    KyokuSabun = DrmSabun(NTop3, XSD, 0)
                End If
                Select Case DrmActLevel
                    Case 20     '加速中（第一速度まで）
                        ' Speeds up by TopINC each tick to twice TopSpeed3. For example, TopSpeed3
                        ' = 20 and TopINC = 1 take 40 ticks to reach 40.
                        If NTopAdd3 < (2 * TopSpeed3) Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21     '第一速度移動継続
                        ' Leaves full speed once the offset is within 2×TopSpeed3 of Vdat(XSD) and
                        ' its magnitude exceeds that value; the finer slowdown is then driven by
                        ' KyokuSabun.
                        If (Math.Abs(NTop3 - Vdat(XSD)) <= (2 * TopSpeed3)) And (Math.Abs(NTop3) > Vdat(XSD)) Then
                            DrmActLevel = 22
                        End If
                    Case 22     '２／３減速
                        ' Waits until KyokuSabun lies in [HeSig, 2×HeSig); while it is outside
                        ' that band the reel keeps its full speed.
                        If (HeSig <= KyokuSabun) And (KyokuSabun < (2 * HeSig)) Then
                            DrmActLevel = 23                               'ドラム２／３減速
                        End If
                    Case 23     '２／３減速
                        If KyokuSabun < HeSig Then
                            DrmActLevel = 24
                            ' The speed drops in steps: 2×TopSpeed3, then TopSpeed3 / 2, then
                            ' TopSpeed3 / 4, then 5, 3 and 1.
                            NTopAdd3 = (TopSpeed3 / 2) '１／２減速
                        End If
                    Case 24     '１／２減速
                        ' If KyokuSabun is already below 50 or 15 when the half-speed threshold is
                        ' crossed, the later checks overwrite the quarter speed, so the reel drops
                        ' straight to step 5 or 3. For example, KyokuSabun = 12 sets level 25,
                        ' then 26, then 27 with speed 3.
                        If KyokuSabun < (HeSig / 2) Then
                            NTopAdd3 = (TopSpeed3 / 4) '１／４減速
                            DrmActLevel = 25
                            If KyokuSabun < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If KyokuSabun < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If
                        End If
                    Case 25     '１／４減速
                        If KyokuSabun < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If KyokuSabun < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        ' Final approach at speed 1 once KyokuSabun is under 5.
                        If KyokuSabun < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        ' The stop needs exact equality with Vdat(XSD), so the speed must already
                        ' be 1 here. A larger step could jump past the target and keep the reel
                        ' turning.
                        If NTop3 = Vdat(XSD) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0                               'ドラム停止初期化
                            ' Holds the stopped reel 0.2 s before the next pass starts.
                            TMwaitMM(200)                        'ウェイト(0.2)
                        End If
                End Select
                If DrmForw = 0 Then
                    NTop3 = NTop3 + NTopAdd3
                    ' Keeps the strip offset inside (-HeGK, 0] so the image wraps around. In
                    ' this branch NTop3 only rises, so it only needs the upper bound.
                    If NTop3 > 0 Then NTop3 = NTop3 - HeGK '無限ループ防止
                Else
                    NTop3 = NTop3 - NTopAdd3
                    ' Mirror of the forward wrap: the falling offset only needs the lower bound.
                    ' With HeGK = 1000, -1003 becomes -3.
                    If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
                End If
                ' Only DRMG(2) is moved here; both reach routines drive the third reel through
                ' NTop3.
                DRMG(2).Top = NTop3
                ' Lets the form repaint and handle events between ticks.
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop
            Application.DoEvents()
            ' Exits only after the SD3 pass has stopped; earlier completed passes just switch
            ' target and spin again.
            If DrmActLevel = 29 And ReachTyuf Then Exit Do
        Loop
    End Sub
    '**********************************************************************
    Private Sub DRM_RCHSTP6()

        Dim KyokuSabun As Long
        Dim KEKKA1 As Integer
        Dim XSD As Integer
        Dim ReachAction As Boolean
        Dim ReachTyuf As Boolean                                 'リーチ中断フラグ
        Dim ReverseF As Boolean

        ' Same neighbour choice and wrap as DRM_RCHSTP5.
        Randomize()
        If Rnd() < 0.5 Then
            KEKKA1 = SD2 + 1
        Else
            KEKKA1 = SD2 - 1
        End If
        If KEKKA1 = 0 Then KEKKA1 = Drm_suu
        If KEKKA1 > Drm_suu Then KEKKA1 = 1
        ReachAction = True                                       '偶数　リーチＯＦＦ
        ReachTyuf = False
        ' ReverseF takes its starting direction from DrmForw. Unlike DRM_RCHSTP5, it is flipped
        ' after every completed pass, so the reel rocks back and forth between SD2 and its
        ' neighbour instead of always turning one way.
        If DrmForw = 0 Then ReverseF = False Else ReverseF = True
        Do
            DrmActLevel = 20                                     '減速初期値セット
            If ReachAction Then
                XSD = SD2
                ReachAction = False
            Else
                XSD = KEKKA1
                ReachAction = True
            End If
            停止2 = timeGetTime                    'タイマー
            経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
            ' Same timeout rule: after リーチ時間 + 3 seconds the pass targets SD3 and is the last.
            If 経過2 >= (リーチ時間 + 3) Then
                ReachTyuf = True                                     'リーチ中断フラグ＝TRUE
                XSD = SD3
            End If

            Do
                If FcEnd Then Exit Sub
                TMwaitMM(回転間隔3)
                ' The direction argument of DrmSabun follows ReverseF here rather than DrmForw,
                ' because the direction changes between passes.
                If ReverseF = False Then KyokuSabun = DrmSabun(NTop3, XSD, 1)
                If ReverseF = True Then KyokuSabun = DrmSabun(NTop3, XSD, 0)
                Select Case DrmActLevel
                    Case 20     '加速中（第一速度まで）
                        If NTopAdd3 < (2 * TopSpeed3) Then
                            NTopAdd3 = NTopAdd3 + TopINC
                        Else
                            DrmActLevel = 21
                        End If
                    Case 21     '第一速度移動継続
                        If (Math.Abs(NTop3 - Vdat(XSD)) <= (2 * TopSpeed3)) And (Math.Abs(NTop3) > Vdat(XSD)) Then
                            DrmActLevel = 22
                        End If
                    Case 22     '２／３減速
                        If (HeSig <= KyokuSabun) And (KyokuSabun < (2 * HeSig)) Then
                            DrmActLevel = 23                               'ドラム２／３減速
                        End If
                    Case 23     '２／３減速
                        If KyokuSabun < HeSig Then
                            DrmActLevel = 24
                            NTopAdd3 = (TopSpeed3 / 2) '１／２減速
                            ' Unlike DRM_RCHSTP5, crossing HeSig while KyokuSabun is already under
                            ' 50 jumps straight to speed 5, skipping the half and quarter stages.
                            If KyokuSabun < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                        End If
                    Case 24     '１／２減速
                        If KyokuSabun < (HeSig / 2) Then
                            NTopAdd3 = (TopSpeed3 / 4) '１／４減速
                            DrmActLevel = 25
                            If KyokuSabun < 50 Then
                                NTopAdd3 = 5
                                DrmActLevel = 26
                            End If
                            If KyokuSabun < 15 Then
                                NTopAdd3 = 3
                                DrmActLevel = 27
                            End If
                        End If
                    Case 25     '１／４減速
                        If KyokuSabun < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    Case 26
                        If KyokuSabun < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If
                    Case 27
                        If KyokuSabun < 5 Then
                            NTopAdd3 = 1
                            DrmActLevel = 28
                        End If
                    Case 28
                        If NTop3 = Vdat(XSD) Then
                            DrmActLevel = 29
                            NTopAdd3 = 0                               'ドラム停止初期化
                            TMwaitMM(200)                        'ウェイト(0.2)
                        End If
                End Select
                ' Two separate Ifs rather than Else; ReverseF cannot change between them, so
                ' exactly one of them runs.
                If ReverseF = False Then
                    NTop3 = NTop3 + NTopAdd3
                    If NTop3 > 0 Then NTop3 = NTop3 - HeGK '無限ループ防止
                End If
                If ReverseF = True Then
                    NTop3 = NTop3 - NTopAdd3
                    If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
                End If
                DRMG(2).Top = NTop3
                Application.DoEvents()
                If DrmActLevel = 29 Then Exit Do
            Loop
            Application.DoEvents()
            ' Reverses the direction for the next pass. NTopAdd3 is 0 after the stop, so the reel
            ' accelerates from rest the other way.
            If ReverseF = False Then
                ReverseF = True
            Else
                ReverseF = False
            End If
            If DrmActLevel = 29 And ReachTyuf Then Exit Do
        Loop
    End Sub
    '**********************************************************************
    '     スロットルールランダム作成
    '**********************************************************************
    Private Sub Data_cr()

        'データ初期化
        Randomize()
        ' Draws each reel's stop symbol uniformly from 1..Drm_suu; Int(Drm_suu × Rnd()) is
        ' 0..Drm_suu-1 because Rnd() is below 1.
        SD1 = Int(Drm_suu * Rnd()) + 1 '停止用データ作成
        SD2 = Int(Drm_suu * Rnd()) + 1
        SD3 = Int(Drm_suu * Rnd()) + 1

        '*** スロットリールランダム作成　*********

        'リーチ順番抽選
        Randomize()
        Dim RCHJUNB As Integer
        Dim RCHATARi As Integer
        ' RCHJUNB is fixed by the reel count: 100 / Drm_suu, truncated. With Drm_suu = 10 it is
        ' 10, so a reach is forced only when リーチ確率 exceeds 10, and then with a chance of リーチ確率
        ' percent through RCHATARi.
        RCHJUNB = Int(100 * (1 / Drm_suu))                           '0<=RCHJUNB<=99 
        RCHATARi = Int(100 * Rnd())                                  '0<=RCHATARi<=99
        If RCHJUNB < リーチ確率 Then
            If RCHATARi < リーチ確率 Then
                SD2 = SD1  '第二リール側の数値をリーチにする
            End If
        End If
        ' StopPT 2 marks a reach; the independent draws can also produce matching SD1 and SD2 on
        ' their own.
        If SD2 = SD1 Then
            StopPT = 2
        End If
        ' Rerolls SD3 until it differs from SD2, so the random draw alone never lines up all three
        ' and a win comes only from the routines below. The loop needs Drm_suu of at least 2 to
        ' end.
        Do
            If SD2 = SD3 Then
                SD3 = Int(Drm_suu * Rnd()) + 1                           '停止用データ作成
            Else
                Exit Do
            End If
        Loop

        OutMatch = True '重複数一致なし

        '引き込んだ数以外残ってる場合に次へ
        If MltGoSuu <= 1 Then
            ' Single-draw path. The order matters: 本数確認 sets TyuNum, which 確率調整 reads for its
            ' draw-number windows, and 確率調整 may overwrite SD1 to SD3 with a winner.
            RndRelRead_MAIN()                    '乱数内容を読みオリジナルデータへコピー

            本数確認()                                             '振り分け総数確認

            ' HonEnd, set by CHECK_END after the award dialog, stops the round before any further
            ' draws.
            If HonEnd Then Exit Sub

            'スイッチ設定時の確率調整処理
            確率調整()

            '確率変更全てリリース
            確率変更計算()
        Else
            ' With more than one pull, MltUse selects the batch routine (1) or the per-draw
            ' routine (2); any other value leaves only the symbols drawn above.
            If MltUse = 1 Then 複数抽選処理一括() '複数引き込みサンプル
            If MltUse = 2 Then 複数抽選処理() '複数引き込みサンプル

            If HonEnd Then Exit Sub
        End If

        Dim X_ATARI As Boolean                                       '当たり判定

        ' Chooses the stop pattern from the final symbols: 1 for three alike, 2 otherwise. This
        ' replaces the earlier reach mark.
        If SD1 = SD2 And SD2 = SD3 Then
            X_ATARI = True
            StopPT = 1
        Else
            X_ATARI = False
            StopPT = 2
        End If

        ' Special reach patterns are drawn only when SD1 is below ReachCut.
        If SD1 >= ReachCut Then
        Else

            Dim TOKUCHU, GAKUCHU As Integer
            '特殊リーチ模様計算
            Randomize()
            ' 特殊リーチ is a percentage: TOKUCHU is 0..99, so a value of 30 gives a 30% chance of a
            ' special pattern.
            TOKUCHU = Int(100 * Rnd())
            If TOKUCHU < 特殊リーチ Then
                GAKUCHU = Int(100 * Rnd())
                If X_ATARI Then
                    ' SpKakuRL(0) to (4) are cumulative bands for winning patterns 11 to 15, and
                    ' 16 takes the rest. Bands 20, 30, 10, 10, 10 send GAKUCHU 0 to 20 to pattern
                    ' 11, 21 to 50 to 12, and 81 to 99 to 16. Because the test is <=, a band of 0
                    ' still catches GAKUCHU = 0 for pattern 11.
                    If GAKUCHU <= SpKakuRL(0) Then
                        StopPT = 11
                    ElseIf GAKUCHU <= (SpKakuRL(0) + SpKakuRL(1)) Then
                        StopPT = 12
                    ElseIf GAKUCHU <= (SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2)) Then
                        StopPT = 13
                    ElseIf GAKUCHU <= (SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2) + SpKakuRL(3)) Then
                        StopPT = 14
                    ElseIf GAKUCHU <= (SpKakuRL(0) + SpKakuRL(1) + SpKakuRL(2) + SpKakuRL(3) + SpKakuRL(4)) Then
                        StopPT = 15
                    Else
                        StopPT = 16
                    End If
                Else
                    ' Non-winning rounds use SpKakuRL(6) to (8) the same way for patterns 21 to
                    ' 23, with 24 as the remainder; this includes rounds with no reach.
                    If GAKUCHU <= (SpKakuRL(6)) Then
                        StopPT = 21
                    ElseIf GAKUCHU <= (SpKakuRL(6) + SpKakuRL(7)) Then
                        StopPT = 22
                    ElseIf GAKUCHU <= (SpKakuRL(6) + SpKakuRL(7) + SpKakuRL(8)) Then
                        StopPT = 23
                    Else
                        StopPT = 24
                    End If
                End If
            End If
        End If

    End Sub
    '**********************************************************************
    '* 残り本数から、当たり判定                                     *
    '*                                                                         *
    '* DM:検索中の大箱の番号.                                         *
    '*                                                                         *
    '* 函数:最後以外の場合 = True ，最後が当たった場合 = False *
    '**********************************************************************
    Private Function Zan_Atari(ByVal DM As String) As Boolean

        ' Starts True and becomes False as soon as any of the Drm_suu entries of KAK_P1, reloaded
        ' by RndRelRead_MAIN, is zero, as 確率調整 leaves it once a symbol's quota fills.
        Dim LastKakut As Boolean
        LastKakut = True
        Dim i As Integer

        'データ読み込み
        RndRelRead_MAIN()

        For i = 0 To (Drm_suu - 1)
            If (KAK_P1(i) = 0) Then
                LastKakut = False
                Exit For
            End If
        Next i
        Return LastKakut
    End Function
    '**********************************************************************
    '   振り分け数確認
    '**********************************************************************
    Private Sub 本数確認()

        Dim i As Integer
        Dim ATA As Long
        ATA = 0
        For i = 0 To (Drm_suu - 1)
            ATA = ATA + ATASUU(i)
        Next i
        If MltGoSuu < 2 Then

            ' TyuNum is the number of the draw about to be made: non-wins so far (KAK_OUT2) plus
            ' all wins plus one. For example, 5 non-wins and 3 wins give draw 9.
            TyuNum = KAK_OUT2 + ATA + 1

        Else
            ' In multi mode only the first pull (MltNo = 1) sets it, so later pulls keep that
            ' number.
            If MltNo = 1 Then
                TyuNum = KAK_OUT2 + ATA + 1
            End If
        End If                  '合計出力数
    End Sub
    '**********************************************************************
    '   終了判定
    '**********************************************************************
    Private Function CHECK_END(ByVal DM As String) As Boolean

        'データ初期化
        Dim JK As Boolean
        Dim ATA As Long
        ATA = 0
        Dim i As Integer
        For i = 0 To (Drm_suu - 1)
            ATA = ATA + ATASUU(i)
        Next i
        JK = False                   '最後当たり無し
        ' The session is finished once non-wins plus wins reach ZENSUU.
        If KAK_OUT2 + ATA >= ZENSUU Then
            ' Stops DispTmr before either modal dialog is shown.
            DispTmr.Enabled = False
            WIN_NO = 99
            ' The award screen appears only when 終了表示 is set and DisPlayMode is 1 or lower, and
            ' only this branch sets HonEnd, which Data_cr checks.
            If (終了表示 = True) And (DisPlayMode <= 1) Then
                SltHyo.ShowDialog()                                      '表彰台画面へ
                HonEnd = True
                Me.Close()
            Else
                Beep()
                MsgBox("残り本数がなくなりました！" & vbCrLf & "処理を終了します。", vbInformation, "終了")
                Me.Close()
            End If
            ' Returns True after the form has been asked to close in either branch.
            JK = True                   '最後当たり有り
        End If
        Return JK
    End Function
    '**********************************************************************
    '   終了判定
    '**********************************************************************
    Private Function CHECK_END_2(ByVal DM As String) As Boolean

        Dim JK As Boolean
        Dim ATA As Long
        ATA = 0
        Dim i As Integer
        For i = 0 To (Drm_suu - 1)
            ATA = ATA + ATASUU(i)
        Next i
        JK = False                                               '最後当たり終了無し
        If KAK_OUT2 + ATA >= ZENSUU Then
            ' Same end test as CHECK_END, but it resets the draw data with RndDataInit instead of
            ' closing the form.
            RndDataInit()
            JK = True                                            '最後当たり終了有り
        End If
        Return JK
    End Function
    '**********************************************************************
    '   複数抽選判定
    '**********************************************************************
    Private Function CHECK_MLT(ByVal DM As String) As Boolean

        Dim JK As Boolean
        Dim ATA As Long
        ATA = 0
        Dim i As Integer
        For i = 0 To (Drm_suu - 1)
            ATA = ATA + ATASUU(i)
        Next i
        JK = False                                               '複数抽選数OK
        ' True when the requested pull count MltGoSuu exceeds the draws left, ZENSUU minus
        ' non-wins and wins. With ZENSUU 100, 95 used and MltGoSuu 6, 6 > 5 gives True.
        If MltGoSuu > ZENSUU - (KAK_OUT2 + ATA) Then
            DispTmr.Enabled = False
            MsgBox("複数抽選をするための残り本数が足りません！", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "制限")
            JK = True                                            '複数抽選数NG
        End If
        Return JK
    End Function
    '**********************************************************************
    '   確率調整
    '**********************************************************************
    Private Sub 確率調整()

        Dim P As Single
        Dim X As Single
        Dim time As Long
        ' The current time as seconds since midnight, compared with the STime and ETime windows
        ' converted the same way. Windows include both ends, and a window whose start is after its
        ' end never matches.
        time = (3600 * Hour(Now) + 60 * Minute(Now) + Second(Now))
        Dim STm1, ETm1 As Long
        Dim STm2, ETm2 As Long
        Dim TouchON As Integer
        Dim AtariF As Boolean
        Dim KAKTUI As Integer
        Dim j As Integer
        ' TouchON selects the probability table. The checks run in order and each later match
        ' overwrites an earlier one: a pinned winner (6) beats the draw-number windows (4, 5),
        ' which beat the time windows (2, 3), which beat KaKuse1 (1). 0 means the base table
        ' KAK_P1.
        TouchON = 0
        If KaKuse1 Then TouchON = 1
        If SpKakType = 1 And KaKuse2 Then
            STm1 = (3600 * Hour(STime1) + 60 * Minute(STime1) + Second(STime1))
            ETm1 = (3600 * Hour(ETime1) + 60 * Minute(ETime1) + Second(ETime1))
            If STm1 <= time And time <= ETm1 Then TouchON = 2
        End If
        If SpKakType = 1 And KaKuse3 Then
            STm2 = (3600 * Hour(STime2) + 60 * Minute(STime2) + Second(STime2))
            ETm2 = (3600 * Hour(ETime2) + 60 * Minute(ETime2) + Second(ETime2))
            If STm2 <= time And time <= ETm2 Then TouchON = 3
        End If
        If SpKakType = 2 And KaKuse4 Then
            ' Draw-number windows use TyuNum from 本数確認 and include both ends.
            If STHon1 <= TyuNum And TyuNum <= ETHon1 Then TouchON = 4
        End If
        If SpKakType = 2 And KaKuse5 Then
            If STHon2 <= TyuNum And TyuNum <= ETHon2 Then TouchON = 5
        End If
        ' NiniAtari 1..16 names a symbol to force; it applies only if that symbol still has stock
        ' (HONSUU above ATASUU).
        If 1 <= NiniAtari And NiniAtari <= 16 Then
            KAKTUI = NiniAtari - 1
            If HONSUU(KAKTUI) > ATASUU(KAKTUI) Then TouchON = 6
        End If
        ' NiniAtari 99 and 98 skip the draw, so the round goes straight to the no-win handling
        ' below.
        If NiniAtari = 99 Or NiniAtari = 98 Then
            AtariF = False
        Else
            AtariF = False
            Randomize()
            ' One uniform X in [0, 1) is walked through the chosen table as a running sum P
            ' starting from 0, and the first symbol whose cumulative share passes X wins. With
            ' shares 0.1 and 0.2 and X = 0.25, P becomes 0.1 and then 0.3, so symbol 2 wins. If X
            ' is at or above the table's total, no symbol wins.
            X = Rnd()
            For j = 0 To (Drm_suu - 1)
                Select Case TouchON
                    Case 0
                        P = P + KAK_P1(j)
                        If X < P Then
                            SD1 = j + 1           '各確率の起動
                            SD2 = j + 1
                            SD3 = j + 1
                            ' Only the base-table branch copies the result into SX1 to SX3.
                            SX1 = SD1
                            SX2 = SD2
                            SX3 = SD3
                            ATASUU(j) = ATASUU(j) + 1
                            ' Once a symbol reaches its quota HONSUU, its shares in tables 1 to 4
                            ' are zeroed, so later draws cannot pick it.
                            If HONSUU(j) <= ATASUU(j) Then
                                KAK_P1(j) = 0                                           '当選数制限
                                KAK_P2(j) = 0
                                KAK_P3(j) = 0
                                KAK_P4(j) = 0
                            End If
                            AtariF = True
                            Exit For
                        End If
                    Case 1
                        P = P + KAK_P2(j)
                        If X < P Then
                            SD1 = j + 1           '各確率の起動
                            SD2 = j + 1
                            SD3 = j + 1
                            ATASUU(j) = ATASUU(j) + 1
                            If HONSUU(j) <= ATASUU(j) Then
                                KAK_P1(j) = 0                                           '当選数制限
                                KAK_P2(j) = 0
                                KAK_P3(j) = 0
                                KAK_P4(j) = 0
                            End If
                            AtariF = True
                            Exit For
                        End If
                    Case 2
                        P = P + KAK_P3(j)
                        If X < P Then
                            SD1 = j + 1           '各確率の起動
                            SD2 = j + 1
                            SD3 = j + 1
                            ATASUU(j) = ATASUU(j) + 1
                            If HONSUU(j) <= ATASUU(j) Then
                                KAK_P1(j) = 0                                           '当選数制限
                                KAK_P2(j) = 0
                                KAK_P3(j) = 0
                                KAK_P4(j) = 0
                            End If
                            ' Each window table also has its own cap: once wins reach ATA_P3(j),
                            ' only this table drops the symbol.
                            If ATA_P3(j) <= ATASUU(j) Then
                                KAK_P3(j) = 0
                            End If
                            AtariF = True
                            Exit For
                        End If
                    Case 3
                        P = P + KAK_P4(j)
                        If X < P Then
                            SD1 = j + 1           '各確率の起動
                            SD2 = j + 1
                            SD3 = j + 1
                            ATASUU(j) = ATASUU(j) + 1
                            If HONSUU(j) <= ATASUU(j) Then
                                KAK_P1(j) = 0                                           '当選数制限
                                KAK_P2(j) = 0
                                KAK_P3(j) = 0
                                KAK_P4(j) = 0
                            End If
                            ' Same per-table cap, using ATA_P4 for the second time window.
                            If ATA_P4(j) <= ATASUU(j) Then
                                KAK_P4(j) = 0
                            End If
                            AtariF = True
                            Exit For
                        End If
                    Case 4
                        P = P + KAK_P5(j)
                        If X < P Then
                            SD1 = j + 1           '各確率の起動
                            SD2 = j + 1
                            SD3 = j + 1
                            ATASUU(j) = ATASUU(j) + 1
                            ' The draw-number branches clear tables 1, 2, 5 and 6 at the quota,
                            ' not 1 to 4.
                            If HONSUU(j) <= ATASUU(j) Then
                                KAK_P1(j) = 0                                           '当選数制限
                                KAK_P2(j) = 0
                                KAK_P5(j) = 0
                                KAK_P6(j) = 0
                            End If
                            If ATA_P5(j) <= ATASUU(j) Then
                                KAK_P5(j) = 0
                            End If
                            AtariF = True
                            Exit For
                        End If
                    Case 5
                        P = P + KAK_P6(j)
                        If X < P Then
                            SD1 = j + 1           '各確率の起動
                            SD2 = j + 1
                            SD3 = j + 1
                            ATASUU(j) = ATASUU(j) + 1
                            If HONSUU(j) <= ATASUU(j) Then
                                KAK_P1(j) = 0                                           '当選数制限
                                KAK_P2(j) = 0
                                KAK_P5(j) = 0
                                KAK_P6(j) = 0
                            End If
                            If ATA_P6(j) <= ATASUU(j) Then
                                KAK_P6(j) = 0
                            End If
                            AtariF = True
                            Exit For
                        End If
                    Case 6
                        ' The pinned symbol replaces the loop index, and NiniAtari is cleared so
                        ' the forcing applies to one draw only. The stock check repeats the one
                        ' that set TouchON, so this branch wins on the first pass and leaves the
                        ' loop.
                        j = NiniAtari - 1
                        NiniAtari = 0
                        If HONSUU(j) > ATASUU(j) Then
                            SD1 = j + 1           '各確率の起動
                            SD2 = j + 1
                            SD3 = j + 1
                            ATASUU(j) = ATASUU(j) + 1
                            ' A forced win clears all six tables once the quota is reached.
                            If HONSUU(j) <= ATASUU(j) Then
                                KAK_P1(j) = 0                                           '当選数制限
                                KAK_P2(j) = 0
                                KAK_P3(j) = 0
                                KAK_P4(j) = 0
                                KAK_P5(j) = 0
                                KAK_P6(j) = 0
                            End If
                            AtariF = True
                            Exit For
                        End If
                End Select
            Next j
        End If
        If AtariF = False Then
            ' When the non-win count KAK_OUT2 has reached its limit KAK_OUT1, no non-win is given.
            ' Instead the highest-numbered symbol with stock left is awarded, scanning down from
            ' Drm_suu.
            If KAK_OUT2 >= KAK_OUT1 Then
                '残り数がなくなってきたときそれぞれの抽選場所を埋める
                For j = (Drm_suu - 1) To 0 Step -1
                    If HONSUU(j) > ATASUU(j) Then
                        ATASUU(j) = ATASUU(j) + 1
                        If HONSUU(j) <= ATASUU(j) Then
                            KAK_P1(j) = 0                                           '当選数制限
                            KAK_P2(j) = 0
                            KAK_P3(j) = 0
                            KAK_P4(j) = 0
                        End If
                        SD1 = j + 1
                        SD2 = j + 1
                        SD3 = j + 1
                        AtariF = True
                        Exit For
                    End If
                Next j
                ' With no stock anywhere the session ends; FcEnd also makes the reel routines
                ' return at their next tick.
                If AtariF = False Then
                    MsgBox("残り本数がなくなりました。処理を終了します。", vbInformation, "終了")
                    Me.Close()
                    FcEnd = True
                    Exit Sub
                End If
            Else
                ' NiniAtari 98 supplies fixed symbols for a non-winning round; otherwise the
                ' symbols already in SD1 to SD3 stay.
                If NiniAtari = 98 Then
                    SD1 = NiniDrm1
                    SD2 = NiniDrm2
                    SD3 = NiniDrm3
                End If
                KAK_OUT2 = KAK_OUT2 + 1
                ' SDnum 99 marks a non-win; on a win the winning symbol is stored in SDnum just
                ' below.
                SDnum = 99
            End If
        End If
        If AtariF Then SDnum = SD1
    End Sub
End Class
