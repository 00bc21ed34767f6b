' Runs the three-drum spin of the draw form. GamenSet_BOX sizes and places the three drum pictures
' and derives the shared geometry and speed values (HeGK, HeSig, TopSpeed1-3, TopINC, Vdat) that
' every movement loop reads. DRM_Start begins a draw: it runs the exit, key and trial checks,
' picks the spin direction, prepares the stop symbols SD1-SD3, then calls DrmMovAct, a polling
' loop driven by the DrmActLevel state number. When drums 1 and 2 stop on the same symbol below
' ReachCut, DrmMovAct returns with drum 3 still moving and REACH_STP set, and DRM_Start hands drum
' 3 to a reach routine such as DRM_RCHSTP1 before DRM_Stop. ImgSetInit reads Vdat, so it depends
' on GamenSet_BOX having filled it.
Option Explicit On

Imports System.IO

'----------------------#メイン処理#-----------------------------
Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets up the three drum pictures and computes the pixel values the spin loops share. It must
    ''' run before ImgSetInit and DrmMovAct, since both read Vdat, HeGK, HeSig and the speed values
    ''' set here.
    ''' </summary>
    Private Sub GamenSet_BOX()
        Dim rp As FileStream
        Dim rp2 As FileStream
        Dim rp3 As FileStream
        Dim rp4 As FileStream
        Dim i As Short

        'ドラムコントロールのサイズ設定
        For i = 0 To 2
            ' Each picture is Drm_suu + 2 symbol rows tall, two rows more than the HeGK strip
            ' cycle computed below.
            DRMG(i).Height = DRM_H * (Drm_suu + 2)
            DRMG(i).Width = DRM_W
            DRMG(i).BackgroundImageLayout = ImageLayout.Stretch
        Next

        'ドラム画像のロード
        ' Each drum gets a copy of the decoded picture, which needs no open stream. When the load
        ' found the other drums' images missing or wrong (FcEnd), all three show drmwork.bmp.
        If DrmUse3 = True And FcEnd = False Then
            ' FileMode.Open throws if the bitmap is absent, and nothing in this method catches it,
            ' so the error goes to the caller.
            rp = New FileStream(My.Application.Info.DirectoryPath & "\" & "drmwork.bmp", FileMode.Open)
            Using img = System.Drawing.Image.FromStream(rp)
                DRMG(0).Image = New Bitmap(img)
            End Using
            rp.Close()

            rp2 = New FileStream(My.Application.Info.DirectoryPath & "\" & "drmwork2.bmp", FileMode.Open)
            Using img = System.Drawing.Image.FromStream(rp2)
                DRMG(1).Image = New Bitmap(img)
            End Using
            rp2.Close()

            rp3 = New FileStream(My.Application.Info.DirectoryPath & "\" & "drmwork3.bmp", FileMode.Open)
            Using img = System.Drawing.Image.FromStream(rp3)
                DRMG(2).Image = New Bitmap(img)
            End Using
            rp3.Close()
        Else
            rp4 = New FileStream(My.Application.Info.DirectoryPath & "\" & "drmwork.bmp", FileMode.Open)
            Using img = System.Drawing.Image.FromStream(rp4)
                DRMG(0).Image = New Bitmap(img)
                DRMG(1).Image = New Bitmap(img)
                DRMG(2).Image = New Bitmap(img)
            End Using
            rp4.Close()
        End If

        'Ｄ材ＰＩＣの表示位置
        DRMG(0).Top = 0
        DRMG(1).Top = 0
        DRMG(2).Top = 0

        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        ' 2& is a Long literal, so the product is computed as Long.
        DRMG(2).Left = DRM_W * 2& '＆で一緒に書いておく事

        'Ｄ材ＰＩＣの幅設定
        DRMG(0).Width = DRM_W
        DRMG(1).Width = DRM_W
        DRMG(2).Width = DRM_W

        ' HeGK is the height of one full cycle of symbols and is the amount added or subtracted
        ' when a drum Top wraps; HeSig is one symbol row.
        HeGK = DRM_H * Drm_suu
        HeSig = DRM_H
        ' Per-tick step at full speed; a larger 最高速度 value gives a smaller step. With HeSig = 100
        ' and 最高速度1 = 20, TopSpeed1 = Int(1000 / 20) = 50 pixels per tick.
        TopSpeed1 = Int(10 * HeSig / 最高速度1)  'Ｄ初速調整(ドラムの速さ)
        TopSpeed2 = Int(10 * HeSig / 最高速度2)  'Ｄ初速調整(ドラムの速さ)
        TopSpeed3 = Int(10 * HeSig / 最高速度3)  'Ｄ初速調整(ドラムの速さ)

        ' Int floors, so small drums get 0 here: with HeSig = 100, TopINC = Int(0.5) = 0, and the
        ' lines below raise it to 1.
        TopINC = Int(HeSig / 200)  '加速比率
        TopDEC = Int(HeSig / 500) '減速比率

        ' Keeps both steps at least 1 so acceleration cannot stall at zero.
        If TopINC = 0 Then TopINC = 1
        If TopDEC = 0 Then TopDEC = 1

        ' Vdat(n) is the Top value at which symbol n sits in the stop position, a quarter row
        ' below a row edge. With DRM_H = 100 and Drm_suu = 5 this gives Vdat(2..5) = -75, -175,
        ' -275, -375.
        For i = 1 To Drm_suu - 1
            Vdat(i + 1) = (-DRM_H) * i + DRM_H / 4
        Next

        ' Symbol 1 is placed one row beyond Vdat(Drm_suu), so it follows the last symbol in the
        ' cycle; in the example above Vdat(1) = -475.
        Vdat(1) = (-DRM_H) * Drm_suu + DRM_H / 4

        ' Hdat holds the plain row edges without the quarter offset: 0, -DRM_H, -2*DRM_H and so
        ' on.
        For i = 1 To Drm_suu
            Hdat(i) = (-DRM_H) * (i - 1)
        Next
    End Sub
    ''' <summary>
    ''' Starts one draw. Any failed check closes the form or returns before the drums move; a second
    ''' call while DRMACT is True skips the spin block.
    ''' </summary>
    Private Sub DRM_Start()
        Dim NextSD As Integer
        Dim rtn As Long

        ' In display mode 2 the end check runs but its result is not used to close the form.
        If DisPlayMode = 2 Then
            CHECK_END_2("終了チェック")
        Else
            If CHECK_END("終了チェック") Then
                Me.Close()
                Exit Sub
            End If
        End If

        ' A True result from the multi-draw check ends this call without spinning.
        If CHECK_MLT("複数で足りるかどうかチェック") Then
            Exit Sub
        End If

        BOTHYO("加速")

        ' The wait timer and its counter are reset so nothing from the idle period runs during the
        ' spin.
        WaitTmr.Enabled = False
        WaitCnt = 0
        BOT2.Visible = False

        ' With IDnum set, the hardware key is checked on every start; losing it closes the form.
        If IDnum = True Then
            Dim errsts As Boolean
            errsts = SllotDousaKey("Keyチェック")
            If errsts = True Then
                '抽選中にキーが外されたときの処理
                rtn = MsgBox("ハードキーを認識できなくなりました。" & vbCrLf & "抽選を終了します!", vbCritical, "HardKey ERR")
                Me.Close()
                Exit Sub
            End If
        End If

        MkuActive = False 'モード移行停止命令

        Dim testvar, RCP As Single

        Randomize()
        ' Chance per start of a trial notice: 3 percent in display modes 1 and above, 20 percent
        ' otherwise.
        If DisPlayMode >= 1 Then
            RCP = 0.03
        Else
            RCP = 0.2
        End If

        If IDnum = False Then
            testvar = Rnd()
            If testvar < RCP Then
                rtn = MsgBox("このソフトは試用版です。ご使用になりたい場合は商品をご購入してください。" & vbCrLf & _
                       "商品の購入方法はヘルプをご覧ください。", vbExclamation, "試用版の制限")

                ' Only starts that showed the notice are counted. Every third counted notice
                ' (TEST_cnt 3, 6, 9) adds the stronger message.
                TEST_cnt += 1
                If TEST_cnt Mod 3 = 0 Then
                    rtn = MsgBox("このソフトは試用版です。" & vbCrLf & _
                            "試用の範囲を越えた使用はできません。", vbCritical, "試用版の制限")
                    testvar = Rnd()
                    If testvar < 0.5 Then
                    End If
                End If
            End If

            ' Checked on every trial start, so the form closes at the first start after the
            ' eleventh notice.
            If TEST_cnt > 10 Then
                rtn = MsgBox("試用版の連続使用はできません。ご使用になりたい場合は商品をご購入してください。 " & vbCrLf & _
                             "使用しない場合はソフトを消去してください。" & vbCrLf & _
                             "処理を終了します。", vbCritical, "試用版の制限")
                Me.Close()
                Exit Sub
            End If
        End If

        ' RollSyu picks the direction: 0 and 1 fix it, 2 flips it on each start, 3 picks at
        ' random. Other values leave DrmForw as it was.
        If RollSyu = 0 Then
            DrmForw = 0
        End If
        If RollSyu = 1 Then
            DrmForw = 1
        End If


        If RollSyu = 2 Then
            If DrmForw = 1 Then
                DrmForw = 0
            Else
                DrmForw = 1
            End If
        End If

        If RollSyu = 3 Then
            testvar = Rnd()
            If testvar < 0.5 Then
                DrmForw = 0
            Else
                DrmForw = 1
            End If
        End If

        ' Data_Init and Data_cr run first; HonEnd set by them stops the draw before anything
        ' moves.
        If DRMACT = False Then
            Call Data_Init()
            Call Data_cr()

            If HonEnd Then
                Exit Sub
            End If

            If IDnum = False Then
                ' In the trial the sample caption is shown on odd TyuNum values only; its text is
                ' set in every case.
                If TyuNum Mod 2 = 1 Then
                    CmdSample.Visible = True
                Else
                    CmdSample.Visible = False
                End If
            End If
            CmdSample.Text = "*** 試用版のテスト中(" & TyuNum & ") ***"

            開始 = timeGetTime()
            ' 開始 above is the time that DrmMovAct level 4 measures against 停止時間 to force the stop.
            DRMACT = True

            ' If drum 1 already holds Drm_suu, or Drm_suu gets no reach (ReachCut), the draw falls
            ' back to a normal stop. Otherwise the old symbols are kept in PreSD and all three are
            ' forced to Drm_suu, and the reach (DRM_RCHSTP7) puts them back.
            If StopPT = 15 Then
                If SD1 = Drm_suu Or Drm_suu >= ReachCut Then
                    StopPT = 1 '同一停止
                Else
                    PreSD1 = SD1
                    PreSD2 = SD2
                    PreSD3 = SD3

                    SD1 = Drm_suu
                    SD2 = Drm_suu
                    SD3 = Drm_suu
                End If
            End If

            ' Drums 1 and 2 are aimed at the neighbour of the previous SD3 in the spin direction,
            ' wrapping. With Drm_suu = 7: DrmForw = 0 and SD3 = 1 gives NextSD = 7; DrmForw = 1
            ' and SD3 = 7 gives NextSD = 1.
            If StopPT = 16 Then '前回参照
                PreSD1 = SD1
                PreSD2 = SD2
                PreSD3 = SD3
                If DrmForw = 0 Then
                    NextSD = SD3 - 1
                    If NextSD = 0 Then NextSD = Drm_suu
                    SD1 = NextSD
                    SD2 = NextSD
                Else
                    NextSD = SD3 + 1
                    If NextSD > Drm_suu Then NextSD = 1
                    SD1 = NextSD
                    SD2 = NextSD
                End If
                ' Only a reach (DRM_RCHSTP8) puts the symbols back, so without one it is a normal stop.
                If NextSD >= ReachCut Then SD1 = PreSD1 : SD2 = PreSD2 : StopPT = 1
            End If


            ' DrmMovAct returns either with all three drums stopped, or with REACH_STP set and
            ' drum 3 still turning, which is what the Select below finishes.
            Call DrmMovAct()

            If REACH_STP = True Then
                Select Case StopPT
                    Case 1, 2       'Ｄ通常停止の設定
                        Call DRM_RCHSTP1()
                    Case 11         'リーチ停止の設定(外寄せ+Ｄ3オン時)
                        Call DRM_RCHSTP2()
                    Case 21         'リーチ停止の設定(外寄せ+Ｄ3白飛び)
                        ' Drum 3 is aimed one symbol past SD2 against the reach, wrapping. With
                        ' Drm_suu = 7 and DrmForw = 0, SD2 = 7 gives SD3 = 1; with DrmForw = 1,
                        ' SD2 = 1 gives SD3 = 7.
                        If DrmForw = 0 Then
                            SD3 = SD2 + 1
                            If SD3 > Drm_suu Then SD3 = 1
                        Else
                            SD3 = SD2 - 1
                            If SD3 = 0 Then SD3 = Drm_suu
                        End If
                        Call DRM_RCHSTP3()
                    Case 12, 22     'リーチ停止の設定(外寄せ+Ｄ3オン時(白飛び無) (3図柄前測)
                        ' Each of these reach cases runs DRM_RCHSTP4PRE before its own stop
                        ' routine.
                        Call DRM_RCHSTP4PRE()                     'ドラム演出実行プレサブ
                        Call DRM_RCHSTP4()
                    Case 13, 23     'リーチ停止の設定(外寄せ+Ｄ3オン時(白飛び無) (2図柄前測)
                        Call DRM_RCHSTP4PRE()                     'ドラム演出実行プレサブ
                        Call DRM_RCHSTP5()
                    Case 14, 24 'リーチ停止の設定(外寄せ+Ｄ3オン時(白飛び無) (1図柄前測)
                        Call DRM_RCHSTP4PRE()                     'ドラム演出実行プレサブ
                        Call DRM_RCHSTP6()
                    Case 15 'リーチ停止の設定(外寄せ+Ｄ3オン時(白飛び無) (4図柄前測)(前回参照)
                        Call DRM_RCHSTP4PRE()                     'ドラム演出実行プレサブ
                        Call DRM_RCHSTP7()

                    Case 16 'リーチ停止の設定(外寄せ+Ｄ3オン時(白飛び無) (1??始回転前測)(前回参照)
                        Call DRM_RCHSTP4PRE()                     'ドラム演出実行プレサブ
                        Call DRM_RCHSTP8()
                End Select
            End If

            Call DRM_Stop()
        End If

        ' FcEnd also ends the spin loops early, so it is checked again after they return.
        If FcEnd = True Then
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Gives each drum a random starting stop position from Vdat; Vdat must already hold values
    ''' from GamenSet_BOX.
    ''' </summary>
    Private Sub ImgSetInit()
        On Error GoTo JUMONDAT_ERR

        Dim i As Integer

        Randomize()
        ' Rnd is in [0, 1), so the index runs from 1 to Drm_suu. With Drm_suu = 5 and Rnd = 0.99,
        ' Int(4.95) + 1 = 5.
        i = Int(Drm_suu * Rnd()) + 1
        NTop1 = Vdat(i)
        i = Int(Drm_suu * Rnd()) + 1
        NTop2 = Vdat(i)
        i = Int(Drm_suu * Rnd()) + 1
        NTop3 = Vdat(i)

        DRMG(0).Left = 0
        DRMG(1).Left = DRM_W
        DRMG(2).Left = DRM_W * 2  '＆で一緒に書いておく事

        DRMG(0).Top = NTop1
        DRMG(1).Top = NTop2
        DRMG(2).Top = NTop3

        Exit Sub

' Any runtime error above lands here; the message is shown and End stops the whole application at
' once.
JUMONDAT_ERR:
        MsgBox("ドラムデータ異常です。" & vbCrLf & _
                       "ドラムデータを再登録してください。", vbExclamation)
        End
    End Sub

    ''' <summary>
    ''' Spins all three drums from rest and stops them one by one, one state step per tick.
    ''' DrmActLevel 1-4 accelerate and hold speed, 6-14 brake drum 1, 16-24 drum 2, 27-35 drum 3,
    ''' and 15 and 25 are optional waits; 36 ends the loop. On a reach it leaves at level 26.
    ''' </summary>
    Private Sub DrmMovAct()
        Dim ND1 As Long
        Dim ND2 As Long
        Dim ND3 As Long

        Call SndGO(0)   'REWサウンドスタート

        Call Waku_GO(0) '枠移動「停止」

        DrmActLevel = 1
        NextDrmMovCnt = 0

        Do While True
            If FcEnd Then
                Exit Do
            End If

            ' One tick; 回転間隔1 sets the frame pace of the whole spin.
            TMwaitMM(回転間隔1) '回転間隔分待ち
            ' ND1-ND3 come from DrmSabun for each drum's Top and target symbol in the current
            ' direction; the braking levels below lower each drum's step as this value falls past
            ' fractions of HeSig.
            If DrmForw = 0 Then
                ND1 = DrmSabun(NTop1, SD1, 0)
                ND2 = DrmSabun(NTop2, SD2, 0)
                ND3 = DrmSabun(NTop3, SD3, 0)
            Else
                ND1 = DrmSabun(NTop1, SD1, 1)
                ND2 = DrmSabun(NTop2, SD2, 1)
                ND3 = DrmSabun(NTop3, SD3, 1)
            End If

            ' Counts ticks so levels 1 and 2 start the drums in turn, 動作間隔 ticks apart.
            NextDrmMovCnt += 1         'Ｄ加速・減速用時間チェックＣSET

            Select Case DrmActLevel
                Case 1      '加速
                    ' The step can pass the top speed by up to TopINC - 1: with TopSpeed1 = 50 and
                    ' TopINC = 3 it goes 48 to 51, then stops growing.
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 += TopINC

                    If NextDrmMovCnt >= 動作間隔 Then   'ＤX NextDrmMovCnt >= X   →加速時間
                        DrmActLevel = 2
                    End If
                Case 2      '加速+x回転
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 += TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 += TopINC

                    If NextDrmMovCnt >= 2 * 動作間隔 Then  'ＤX NextDrmMovCnt >= X   →加速時間
                        DrmActLevel = 3
                    End If
                Case 3      '加速
                    If NTopAdd1 < TopSpeed1 Then NTopAdd1 += TopINC
                    If NTopAdd2 < TopSpeed2 Then NTopAdd2 += TopINC
                    If NTopAdd3 < TopSpeed3 Then NTopAdd3 += TopINC

                    ' Full speed is judged on drum 3 alone, the last to start; the stop caption is
                    ' shown only if no stop has been requested yet.
                    If NTopAdd3 >= TopSpeed3 Then
                        DrmActLevel = 4
                        If DRMSTP = False Then
                            If BotNow <> ストップ文字 Then BOTHYO("ストップ")
                        End If
                    End If

                    ' Cleared on every level 3 tick, so the counter starts from zero once level 4
                    ' is reached.
                    NextDrmMovCnt = 0               'Ｄ減速用時間チェックＣCLEAR
                Case 4
                    停止 = timeGetTime()
                    経過 = (CDbl(停止) - CDbl(開始)) / 1000
                    ' DRMSTP is the stop request; level 4 only holds speed until it is set or the
                    ' time limit passes.
                    If DRMSTP = True Then
                        DrmActLevel = 5
                        If BotNow = ストップ文字 Then BOTHYO("減速")
                    End If
                    ' 経過 is in seconds, from the millisecond difference divided by 1000, so 停止時間
                    ' is compared in seconds.
                    If 経過 > 停止時間 Then
                        DRMSTP = True    '５ｓ経過したら強制減速
                        DrmActLevel = 5

                        If BotNow = ストップ文字 Then BOTHYO("減速")
                    End If

                Case 5
                    ' Braking of drum 1 does not begin until its Top is within one full-speed step
                    ' of Vdat(SD1).
                    If Math.Abs(NTop1 - Vdat(SD1)) <= TopSpeed1 And Math.Abs(NTop1) > Vdat(SD1) Then
                        DrmActLevel = 6
                    End If
                Case 6      '３段減速
                    ' Brakes drum 1 by halving the step at each threshold. With HeSig = 200 and
                    ' TopSpeed1 = 48: ND between 201 and 399 gives 24, below 200 gives 12, below
                    ' 100 gives 6, below 50 gives 3.
                    If ND1 > HeSig And ND1 < 2 * HeSig Then
                        NTopAdd1 = TopSpeed1 / 2
                        DrmActLevel = 7
                    End If
                Case 7
                    If ND1 < HeSig Then
                        NTopAdd1 = TopSpeed1 / 4
                        DrmActLevel = 8
                        ' Below 80 any halving is cut short to the fixed 3-pixel crawl at level
                        ' 12; with HeSig 80 or less this happens as soon as ND drops under HeSig.
                        If ND1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If

                    End If
                Case 8
                    If ND1 < HeSig / 2 Then
                        NTopAdd1 = TopSpeed1 / 8
                        DrmActLevel = 9
                        If ND1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If

                Case 9      'stop直前一度4行停止
                    If ND1 < HeSig / 4 Then
                        NTopAdd1 = TopSpeed1 / 16
                        DrmActLevel = 10
                        If ND1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 10
                    If ND1 < HeSig / 8 Then
                        NTopAdd1 = TopSpeed1 / 32
                        DrmActLevel = 11
                        If ND1 < 80 Then
                            NTopAdd1 = 3
                            DrmActLevel = 12
                        End If
                    End If
                Case 11
                    If ND1 < 80 Then
                        NTopAdd1 = 3
                        DrmActLevel = 12
                    End If

                Case 12      '3段減速
                    ' The crawl drops to 2 pixels below 30 and to 1 pixel below 10, so the drum
                    ' cannot step past its target.
                    If ND1 < 30 Then     '+2 を２行漏れ抑止
                        NTopAdd1 = 2       '予定停止位置で停止
                        DrmActLevel = 13
                    End If

                    '-------- ＤＹＣ移動分 --------
                Case 13
                    If ND1 < 10 Then       '予定停止位置で停止
                        NTopAdd1 = 1
                        DrmActLevel = 14
                    End If

                Case 14
                    ' The stop needs an exact match with Vdat(SD1); at 1 pixel per tick the Top
                    ' reaches it.
                    If NTop1 = Vdat(SD1) Then
                        ' StopHow = 1 adds a wait before drum 2 brakes, ended by DRMSTP2 or by
                        ' 停止時間 seconds from 開始BT2.
                        If StopHow = 1 Then        '待ち時間を設ける
                            開始BT2 = timeGetTime()
                            DrmActLevel = 15
                        Else
                            DrmActLevel = 16
                        End If
                        NTopAdd1 = 0
                        Call SndGO(1)         'REWサウンドストップ
                    End If

                Case 15
                    If BotNow <> ストップ文字 Then BOTHYO("ストップ")
                    停止 = timeGetTime()
                    経過BT2 = (CDbl(停止) - CDbl(開始BT2)) / 1000
                    If DRMSTP2 = True Then
                        DrmActLevel = 16
                    End If
                    If 経過BT2 > 停止時間 Then
                        'Ｄ３が消えていたら５ｓのタイムアウトで停止
                        DRMSTP2 = True    '５ｓ経過したら強制減速
                        DrmActLevel = 16
                    End If

                ' Drum 2 brakes through the same thresholds as drum 1, using ND2 and TopSpeed2.
                Case 16      '3段減速
                    If BotNow = ストップ文字 Then BOTHYO("減速")
                    If ND2 > HeSig And ND2 < 2 * HeSig Then
                        NTopAdd2 = TopSpeed2 / 2
                        DrmActLevel = 17
                    End If
                Case 17
                    If ND2 < HeSig Then
                        NTopAdd2 = TopSpeed2 / 4
                        DrmActLevel = 18
                        If ND2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If
                Case 18
                    If ND2 < HeSig / 2 Then
                        NTopAdd2 = TopSpeed2 / 8
                        DrmActLevel = 19
                        If ND2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If

                Case 19      'stop直前一度4行停止
                    If ND2 < HeSig / 4 Then
                        NTopAdd2 = TopSpeed2 / 16
                        DrmActLevel = 20
                        If ND2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If
                Case 20
                    If ND2 < HeSig / 8 Then
                        NTopAdd2 = TopSpeed2 / 32
                        DrmActLevel = 21
                        If ND2 < 80 Then
                            NTopAdd2 = 3
                            DrmActLevel = 22
                        End If
                    End If
                Case 21
                    If ND2 < 80 Then
                        NTopAdd2 = 3
                        DrmActLevel = 22
                    End If

                Case 22      '3段減速
                    If ND2 < 30 Then     '+2 を２行漏れ抑止
                        NTopAdd2 = 2       '予定停止位置で停止
                        DrmActLevel = 23
                    End If

                    '-------- ＤＹＣ移動分 --------
                Case 23
                    If ND2 < 10 Then       '予定停止位置で停止
                        NTopAdd2 = 1
                        DrmActLevel = 24
                    End If

                Case 24      '予定停止位置で停止
                    If NTop2 = Vdat(SD2) Then
                        NTopAdd2 = 0
                        If StopHow = 1 Then        '待ち時間を設ける
                            開始BT3 = timeGetTime()
                            DrmActLevel = 25
                        Else
                            DrmActLevel = 26
                        End If

                        ' Matching symbols on drums 1 and 2 below ReachCut start the reach sound
                        ' and frame; any other pair plays the normal sound.
                        If SD1 = SD2 Then
                            If SD1 < ReachCut Then
                                Call SndGO(2)         '3段減速サウンドのスタート
                                Call Waku_GO(1)         '枠移動「リーチ」
                            Else
                                Call SndGO(1)         'REWサウンドスタート
                            End If
                        Else
                            Call SndGO(1)         'REWサウンドスタート
                        End If
                    End If

                    '-------- 継続・停止処理 --------
                Case 25
                    If BotNow <> ストップ文字 Then BOTHYO("ストップ")
                    停止 = timeGetTime()
                    経過BT3 = (CDbl(停止) - CDbl(開始BT3)) / 1000
                    If DRMSTP3 = True Then
                        DrmActLevel = 26
                    End If
                    If 経過BT3 > 停止時間 Then
                        'Ｄ３が消えていたら５ｓのタイムアウトで停止
                        DRMSTP3 = True    '５ｓ経過したら強制減速
                        DrmActLevel = 26
                    End If

                Case 26      '3段減速
                    If BotNow = ストップ文字 Then BOTHYO("減速")

                    DrmActLevel = 27

                    ' On a reach the loop is left here with drum 3 still moving at its current
                    ' step; REACH_STP and 開始2 tell DRM_Start and the reach routine to continue.
                    ' Otherwise drum 3 brakes from level 27.
                    If SD1 = SD2 Then
                        If SD1 < ReachCut Then
                            REACH_STP = True
                            開始2 = timeGetTime()
                            Exit Sub

                        End If
                    End If
                Case 27
                    ' Drum 3 brakes through the same thresholds, using ND3 and TopSpeed3.
                    If ND3 > HeSig And ND3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 2
                        DrmActLevel = 28
                    End If
                Case 28
                    If ND3 < HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 29
                        If ND3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If
                Case 29
                    If ND3 < HeSig / 2 Then
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 30
                        If ND3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If

                Case 30      'stop直前一度4行停止
                    If ND3 < HeSig / 4 Then
                        NTopAdd3 = TopSpeed3 / 16
                        DrmActLevel = 31
                        If ND3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If
                Case 31
                    If ND3 < HeSig / 8 Then
                        NTopAdd3 = TopSpeed3 / 32
                        DrmActLevel = 32
                        If ND3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 33
                        End If
                    End If
                Case 32
                    If ND3 < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 33
                    End If

                Case 33      '3段減速
                    If ND3 < 30 Then     '+2 を２行漏れ抑止
                        NTopAdd3 = 2       '予定停止位置で停止
                        DrmActLevel = 34
                    End If

                    '-------- ＤＹＣ移動分 --------
                Case 34
                    If ND3 < 10 Then       '予定停止位置で停止
                        NTopAdd3 = 1
                        DrmActLevel = 35
                    End If

                Case 35      '予定停止位置で停止
                    ' Level 36 is reached only here, once drum 3 sits exactly on Vdat(SD3).
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 36
                        NTopAdd3 = 0
                    End If
            End Select

            ' DrmForw 0 moves Tops upward and DrmForw 1 downward; each wraps by HeGK to stay near
            ' the range -HeGK to 0. With HeGK = 500, Top -495 moving 10 becomes -505, then -5.
            If DrmForw = 0 Then
                NTop1 = NTop1 - NTopAdd1
                If NTop1 < -HeGK Then NTop1 = NTop1 + HeGK
                NTop2 = NTop2 - NTopAdd2
                If NTop2 < -HeGK Then NTop2 = NTop2 + HeGK
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK

            Else
                NTop1 = NTop1 + NTopAdd1
                If NTop1 > 0 Then NTop1 = NTop1 - HeGK
                NTop2 = NTop2 + NTopAdd2
                If NTop2 > 0 Then NTop2 = NTop2 - HeGK
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If

            ' The pictures are moved once per tick, after all three Tops are updated.
            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop2
            DRMG(2).Top = NTop3

            ' Lets the form repaint and handle input while this loop runs on the UI thread.
            Application.DoEvents()

            ' Checked after the move so the final exact position is drawn before leaving.
            If DrmActLevel = 36 Then
                Exit Do
            End If
        Loop
    End Sub

    '----------------------#リーチ処理#-----------------------------

    Private Sub DRM_RCHSTP1()
        ' Finishes drum 3 in a reach that ends in a normal stop. It keeps its own level numbers
        ' starting at 19, separate from those in DrmMovAct, and moves only drum 3.
        Dim ND As Long

        DrmActLevel = 19

        Do While True
            If FcEnd Then
                Exit Do
            End If

            ' Ticks use 回転間隔3, so the reach can run at a different pace from the main spin.
            TMwaitMM(回転間隔3) '回転間隔分待ち
            If DrmForw = 0 Then
                ND = DrmSabun(NTop3, SD3, 0)
            Else
                ND = DrmSabun(NTop3, SD3, 1)
            End If

            Select Case DrmActLevel
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    ' Drum 3 keeps turning for リーチ時間 seconds after 開始2, set when DrmMovAct left at
                    ' level 26, unless DRMSTP3 ends the wait earlier.
                    If 経過2 >= リーチ時間 Then
                        DrmActLevel = 20
                    End If

                    If DRMSTP3 = True Then
                        DrmActLevel = 20
                    End If
                Case 20             '3段減速（行数より）
                    ' Braking starts further out than in DrmMovAct, between 2 and 4 rows from the
                    ' target. With HeSig = 100 and TopSpeed3 = 48: ND between 201 and 399 gives
                    ' 12, below 200 gives 8, below 100 gives 4.
                    If ND > 2 * HeSig And ND < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 4
                    End If
                Case 21
                    If ND < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 6
                        DrmActLevel = 22
                        ' Each level checks the lower thresholds at once, so one tick can drop
                        ' several levels when ND is already small.
                        If ND < HeSig Then
                            NTopAdd3 = 4
                            DrmActLevel = 23
                        End If
                    End If
                Case 22      'stop直前一度4行停止
                    If ND < HeSig Then
                        NTopAdd3 = 4
                        DrmActLevel = 23
                        If ND < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If ND < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If
                Case 23
                    If ND < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                        If ND < 80 Then
                            NTopAdd3 = 2
                            DrmActLevel = 25
                        End If
                    End If
                Case 24
                    If ND < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If
                Case 25             '3段減速（行数より）
                    ' Below 30 the step is 1 pixel, so the exact match on the next level is
                    ' reached.
                    If ND < 30 Then     '+2 を２行漏れ抑止
                        NTopAdd3 = 1      '予定停止位置で停止
                        DrmActLevel = 26
                    End If

                Case 26             '3段減速（行数より）
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 27
                        NTopAdd3 = 0
                    End If
            End Select

            ' Only NTop3 changes here; drums 1 and 2 stay where DrmMovAct stopped them.
            If DrmForw = 0 Then
                NTop3 = NTop3 - NTopAdd3
                If NTop3 < -HeGK Then NTop3 = NTop3 + HeGK
            Else
                NTop3 = NTop3 + NTopAdd3
                If NTop3 > 0 Then NTop3 = NTop3 - HeGK
            End If

            DRMG(2).Top = NTop3

            Application.DoEvents()

            ' Level 27 is set only when drum 3 matches Vdat(SD3), so the loop ends there or when
            ' FcEnd is set.
            If DrmActLevel = 27 Then
                Exit Do
            End If
        Loop

    End Sub


End Class
