' Drives the end of a spin on the Sltmain form. The DRM_RCHSTP routines animate the third reel
' into a chosen stop symbol; some also move the first two reels or all three. DRM_Stop then judges
' the three stopped symbols, plays the result, logs it and resets state for the next start. Each
' stop routine is a polling loop: it sleeps 回転間隔3 per tick, computes SA3 with DrmSabun against a
' target symbol, and advances a DrmActLevel state machine that lowers the step size as SA3 falls
' below shrinking thresholds. It then moves the reel offset with wrap-around inside HeGK and pumps
' DoEvents. The routines share form fields: NTop1/NTop3 offsets, NTopAdd1/NTopAdd3 steps,
' DrmActLevel, SD1–SD3, PreSD1–PreSD3 and 開始2.
Option Explicit On

Imports System.Threading

Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once the reels have stopped. It treats three equal symbols SD1, SD2 and SD3 as a hit
    ''' and anything else as a miss, shows and logs the result, then clears the spin flags and
    ''' re-arms the timers so a new start is accepted.
    ''' </summary>
    Private Sub DRM_Stop()

        ' When FcEnd is set, nothing is shown, logged or reset.
        If FcEnd Then Exit Sub

        ' Random and user records are written only for a single game; multi-game runs (MltGoSuu of
        ' 2 or more) skip them.
        If MltGoSuu <= 1 Then
            RndRelWrite_MAIN()
            UsrRndWrite()
        End If

        BOTHYO("停止")

        ' On a hit, WIN_NO takes the matched symbol number, so the result dialog and the log see
        ' the symbol itself.
        If SD1 = SD2 And SD2 = SD3 Then
            WIN_NO = SD1

            Waku_GO(2)

            ' Symbol 1 gets its own sound (5); every other matching symbol plays sound 4.
            If SD1 = 1 Then
                SndGO(5)
            Else
                SndGO(4)
            End If

            ' The hold time is in seconds and is scaled to milliseconds, e.g. アタリ静止時間 = 2 waits
            ' 2000.
            TMwaitMM(1000 * アタリ静止時間)

            Waku_STP()

            TMwaitMM(100)
            If アタリ表示 Then
                SltHyo.ShowDialog()
            End If
        Else
            ' On a miss the frame animation is stopped before the wait, whereas on a hit it runs
            ' during the wait.
            SndGO(3)

            Waku_STP()

            TMwaitMM(1000 * ハズレ静止時間)

            ' WIN_NO is set before the dialog so the dialog can tell a failed reach (17) from a
            ' plain miss (18).
            If ハズレ表示 Then
                If REACH_STP Then
                    WIN_NO = 17
                Else
                    WIN_NO = 18
                End If
                SltHyo.ShowDialog()
            End If
            ' WIN_NO is set again here so that the log still gets 17 or 18 when the miss dialog is
            ' turned off.
            If REACH_STP Then
                WIN_NO = 17
            Else
                WIN_NO = 18
            End If
        End If

        ' The multi-game summary dialog needs multi mode 2, at least two games and MltResHYo = 1.
        If MltGoSuu >= 2 And MltUse = 2 Then
            If MltResHYo = 1 Then
                SltHyo_mlt.ShowDialog()
            End If
        End If

        If LogUse Then
            ' The multi-game log format is used only when both MltGoSuu is 2 or more and MltUse is
            ' 2 or more.
            If MltGoSuu <= 1 Or MltUse <= 1 Then
                LogFileWrite()
            Else
                LogFileWrite_Mlt()
            End If
        End If

        If OutOpx Then
            OutDatWrite()
        End If

        ' BOT1 is hidden during result handling unless BackMiHyo allows it; its final visibility
        ' is set from BackBtHyo at the end.
        If BackMiHyo = False Then BOT1.Visible = False

        NiniAtari = 0
        LBCTS.Text = "[*]"

        ' These flags are cleared only after all dialogs and logging have finished, so the spin
        ' still counts as active while results are shown.
        DRMACT = False
        DRMSTP = False
        REACH_STP = False
        DRMSTP2 = False
        DRMSTP3 = False

        ' Resetting MltGoSuu to 1 makes the next call act as a single game unless a caller raises
        ' it again.
        MltGoSuu = 1

        WaitCnt = 0
        ' WaitCnt is zeroed before WaitTmr restarts, so that timer's count begins fresh for each
        ' game.
        If TkGamUse And DisPlayMode = 0 Then
            WaitTmr.Enabled = True
        End If
        If OutOpx Then
            OutTmr.Enabled = True
        End If
        OutReady = False
        StartLockReady = False

        BOTHYO("スタート")

        If BackBtHyo = False Then BOT1.Visible = False Else BOT1.Visible = True

    End Sub

    ''' <summary>
    ''' Reach stop for the third reel that targets SD3. It waits out the reach time, slows in
    ''' stages, passes the target by a few pixels and then creeps back to rest exactly on it.
    ''' </summary>
    Private Sub DRM_RCHSTP2()

        Dim SA3 As Long

        Dim n As Long

        ' DrmActLevel starts at 19, and the loop ends when it reaches 29.
        DrmActLevel = 19

        While True

            If FcEnd Then Exit Sub

            TMwaitMM(回転間隔3)
            If DrmForw = 0 Then
                SA3 = DrmSabun(NTop3, SD3, 0)
            Else
                SA3 = DrmSabun(NTop3, SD3, 1)
            End If

            Select Case DrmActLevel

                ' Level 19 only holds full speed until the seconds since 開始2 reach リーチ時間;
                ' timeGetTime gives milliseconds, hence the division by 1000.
                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    If 経過2 >= リーチ時間 Then
                        DrmActLevel = 20
                    End If

                Case 20

                    ' Braking begins only when SA3 lies inside the window between 2 and 4 HeSig,
                    ' which halves the step.
                    If 2 * HeSig < SA3 And SA3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                ' The nested tests let one tick skip levels when SA3 is already small, e.g. SA3
                ' below HeSig jumps from 21 straight to 23 with step TopSpeed3/8.
                Case 21
                    If SA3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22

                        If SA3 < HeSig Then 'アップ 
                            NTopAdd3 = TopSpeed3 / 8
                            DrmActLevel = 23
                        End If

                    End If


                Case 22
                    If SA3 < HeSig Then 'アップ 
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If SA3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If SA3 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If
                Case 23
                    If SA3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                        If SA3 < 80 Then
                            NTopAdd3 = 2
                            DrmActLevel = 25
                        End If
                    End If
                Case 24
                    If SA3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If

                Case 25
                    If SA3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If

                ' On reaching Vdat(SD3) the step stays at 1, so after the 200 ms pause the reel
                ' keeps moving past the target.
                Case 26
                    If NTop3 = Vdat(SD3) Then
                        DrmActLevel = 27
                        TMwaitMM(200)
                    End If

                ' n counts ticks of overshoot, e.g. DRM_H = 90 allows 30 one-pixel ticks, after
                ' which the step turns to -1 to reverse.
                Case 27
                    n = n + 1
                    If n >= (DRM_H / 3) Then
                        NTopAdd3 = -1
                        DrmActLevel = 28
                    End If

                ' Moving back at step 1 reaches Vdat(SD3) exactly, and then the step is zeroed.
                Case 28
                    If NTop3 = Vdat(SD3) Then
                        NTopAdd3 = 0
                        DrmActLevel = 29
                    End If

            End Select

            ' Shows the current level and offset on CmdLV while the reel moves.
            CmdLV.Text = DrmActLevel & Str(NTop3)

            ' Wrap-around depends on the step's sign because the step can be negative. With HeGK =
            ' 1000, DrmForw = 0 and step 5, an offset of -998 becomes -1003 and is folded to -3;
            ' on reversal an offset above 0 is folded down by HeGK.
            If DrmForw = 0 Then
                NTop3 = (NTop3 - NTopAdd3)
                If NTop3 < (-HeGK) And NTopAdd3 >= 0 Then
                    NTop3 = NTop3 + HeGK
                End If
                If NTop3 > 0 And NTopAdd3 < 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            Else
                NTop3 = (NTop3 + NTopAdd3)
                If NTop3 > 0 And NTopAdd3 >= 0 Then
                    NTop3 = NTop3 - HeGK
                End If
                If NTop3 < (-HeGK) And NTopAdd3 < 0 Then
                    NTop3 = NTop3 + HeGK
                End If
            End If
            DRMG(2).Top = NTop3

            Application.DoEvents()
            If DrmActLevel = 29 Then Exit While

        End While
    End Sub

    ''' <summary>
    ''' Like DRM_RCHSTP2, but the reel first stops briefly on SD2's symbol and then slips onward to
    ''' settle on SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP2A()

        Dim SA3 As Long
        Dim XSD As Integer

        XSD = SD2
        DrmActLevel = 19

        ' SD2 past the last symbol is mapped to symbol 1 so that DrmSabun and Vdat get a valid
        ' index.
        If XSD > Drm_suu Then XSD = 1
        While True

            If FcEnd Then Exit Sub

            TMwaitMM(回転間隔3)
            If DrmForw = 0 Then
                SA3 = DrmSabun(NTop3, XSD, 0)
            Else
                SA3 = DrmSabun(NTop3, XSD, 1)
            End If

            Select Case DrmActLevel

                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    If 経過2 >= リーチ時間 Then
                        DrmActLevel = 20
                    End If

                Case 20

                    If 2 * HeSig < SA3 And SA3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                Case 21
                    If SA3 < (2 * HeSig) Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                        ' Unlike DRM_RCHSTP2, level 21 can drop directly to level 24 with step 3
                        ' when SA3 is under 150.
                        If SA3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                        End If
                    End If

                Case 22
                    If SA3 < HeSig Then 'アップ 
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If SA3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                        End If
                    End If
                Case 23
                    If SA3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                    End If

                Case 24
                    If SA3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If

                Case 25
                    If SA3 < 40 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If


                ' At the first stop the target switches to SD3 and the reel restarts at step 3.
                ' SA3 is then measured against the new target from the next tick on.
                Case 26
                    If NTop3 = Vdat(XSD) Then 'ブレーキ（最初）
                        DrmActLevel = 27
                        TMwaitMM(200)
                        XSD = SD3
                        NTopAdd3 = 3
                    End If
                Case 27
                    If SA3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 28
                    End If
                Case 28
                    If SA3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 29
                    End If
                Case 29
                    If NTop3 = Vdat(SD3) Then
                        NTopAdd3 = 0
                        DrmActLevel = 30
                    End If

            End Select

            ' Here the step never goes negative, so only one wrap test per direction is needed.
            If DrmForw = 0 Then
                NTop3 = (NTop3 - NTopAdd3)
                If NTop3 < (-HeGK) Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = (NTop3 + NTopAdd3)
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            DRMG(2).Top = NTop3

            Application.DoEvents()
            If DrmActLevel = 30 Then Exit While

        End While
    End Sub

    ''' <summary>
    ''' Reach action that moves all three reels as one. Each pass speeds up, brakes and stops on a
    ''' target, and passes alternate between PreSD3 and a random symbol. Once the reach time plus 3
    ''' seconds has passed, the next pass stops on PreSD3 and the routine ends.
    ''' </summary>
    Private Sub DRM_RCHSTP7()

        Dim SA3 As Long

        Dim WIN_NumR As Integer
        Dim ReachAction As Boolean
        Dim ReachTyuf As Boolean

        Dim XSD As Integer

        Randomize()

        ' Draws a decoy symbol from 1 to Drm_suu and redraws while it equals Drm_suu, e.g. with 8
        ' symbols only 1 to 7 are kept.
        Do
            WIN_NumR = Int(Rnd() * Drm_suu) + 1
            If WIN_NumR <> Drm_suu Then
                Exit Do
            End If
            Application.DoEvents()
        Loop


        ' A coin flip decides whether the first pass aims at PreSD3 or at the decoy.
        If Rnd() < 0.5 Then
            ReachAction = True
        Else
            ReachAction = False
        End If

        ReachTyuf = False

TOP_START:
        DrmActLevel = 20

        ' Toggling ReachAction makes the passes alternate between the two targets.
        If ReachAction Then
            XSD = PreSD3
            ReachAction = False
        Else
            XSD = WIN_NumR
            ReachAction = True
        End If

        停止2 = timeGetTime()
        経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
        ' This time check runs only at the start of each pass, so the final pass is the first one
        ' begun 3 seconds after リーチ時間.
        If 経過2 >= リーチ時間 + 3 Then
            ReachTyuf = True
            XSD = PreSD3
        End If


        While True

            If FcEnd Then Exit Sub

            TMwaitMM(回転間隔3)
            If DrmForw = 0 Then
                SA3 = DrmSabun(NTop3, XSD, 0)
            Else
                SA3 = DrmSabun(NTop3, XSD, 1)
            End If

            Select Case DrmActLevel

                ' Each tick adds TopINC to the step until it reaches twice TopSpeed3. The step
                ' starts from 0 after a previous pass's stop.
                Case 20 '初動速度アップ
                    If NTopAdd3 < 2 * TopSpeed3 Then
                        NTopAdd3 += TopINC
                    Else
                        DrmActLevel = 21
                    End If

                Case 21
                    ' Braking is armed only once the offset is within 2 TopSpeed3 of the target's
                    ' Vdat position and its magnitude exceeds that value.
                    If Math.Abs(NTop3 - Vdat(XSD)) <= 2 * TopSpeed3 And Math.Abs(NTop3) > Vdat(XSD) Then

                        DrmActLevel = 22
                    End If


                Case 22
                    If HeSig <= SA3 And SA3 < (2 * HeSig) Then 'アップ 
                        DrmActLevel = 23
                        NTopAdd3 = (TopSpeed3 / 2)
                    End If 'アップ終了

                Case 23
                    If SA3 < HeSig Then 'アップ 
                        DrmActLevel = 24
                        NTopAdd3 = (TopSpeed3 / 2)
                        If SA3 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    End If 'アップ終了

                Case 24
                    If SA3 < HeSig / 2 Then
                        NTopAdd3 = (TopSpeed3 / 4)
                        DrmActLevel = 25

                        If SA3 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If
                    End If

                Case 25
                    If SA3 < 50 Then
                        NTopAdd3 = 5
                        DrmActLevel = 26
                    End If

                Case 26
                    If SA3 < 15 Then
                        NTopAdd3 = 3
                        DrmActLevel = 27
                    End If


                Case 27
                    If SA3 < 5 Then
                        NTopAdd3 = 1
                        DrmActLevel = 28
                    End If

                Case 28
                    ' Stops exactly on the target and pauses 200 ms before the next pass or the
                    ' exit.
                    If NTop3 = Vdat(XSD) Then 'ブレーキ（最初）
                        DrmActLevel = 29
                        NTopAdd3 = 0
                        TMwaitMM(200)
                    End If

            End Select

            If DrmForw = 0 Then
                NTop3 = (NTop3 - NTopAdd3)
                If NTop3 < (-HeGK) Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = (NTop3 + NTopAdd3)
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            ' The same offset is written to all three reel images, so they move as a block.
            DRMG(0).Top = NTop3
            DRMG(1).Top = NTop3
            DRMG(2).Top = NTop3
            Application.DoEvents()
            If DrmActLevel = 29 Then Exit While

        End While

        Application.DoEvents()

        ' After the final pass the reels share the third reel's offset and SD1–SD3 take the PreSD
        ' values, so DRM_Stop judges those symbols.
        If DrmActLevel = 29 And ReachTyuf = True Then

            NTop1 = NTop3
            NTop2 = NTop3
            SD1 = PreSD1
            SD2 = PreSD2
            SD3 = PreSD3
            Exit Sub

        End If

        ' Any earlier pass loops back for a new acceleration toward the other target.
        GoTo TOP_START

    End Sub

    ''' <summary>
    ''' Pauses the frame animation for a second, then slowly moves the first two reels together
    ''' until they rest on SD3's symbol.
    ''' </summary>
    Private Sub DRM_RCHSTP8()

        Dim SA1 As Long

        Randomize()

        Waku_STP()
        TMwaitMM(1000)
        Waku_GO(1)

        DrmActLevel = 20


        Dim iSD3 As Integer
        ' The target is copied from SD3 before the loop, because SD3 is overwritten from PreSD3 at
        ' the end.
        iSD3 = SD3
        NTopAdd1 = 3

        While True

            If FcEnd Then Exit Sub

            TMwaitMM(回転間隔3)
            If DrmForw = 0 Then
                SA1 = DrmSabun(NTop1, iSD3, 0)
            Else
                SA1 = DrmSabun(NTop1, iSD3, 1)
            End If

            Select Case DrmActLevel

                Case 20
                    ' The first two reels stay at a slow step of 3 throughout and only drop to 2
                    ' and then 1 near the target.
                    If SA1 < 100 Then '100
                        NTopAdd1 = 3
                        DrmActLevel = 21
                    End If

                Case 21
                    If SA1 < 50 Then '50
                        NTopAdd1 = 2
                        DrmActLevel = 22
                    End If

                Case 22
                    If SA1 < 20 Then
                        NTopAdd1 = 1
                        DrmActLevel = 23
                    End If

                Case 23
                    If NTop1 = Vdat(iSD3) Then
                        DrmActLevel = 24
                        NTopAdd1 = 0
                        TMwaitMM(200)
                    End If

            End Select

            If DrmForw = 0 Then
                NTop1 = (NTop1 - NTopAdd1)
                If NTop1 < (-HeGK) Then
                    NTop1 = NTop1 + HeGK
                End If
            Else
                NTop1 = (NTop1 + NTopAdd1)
                If NTop1 > 0 Then
                    NTop1 = NTop1 - HeGK
                End If
            End If

            DRMG(0).Top = NTop1
            DRMG(1).Top = NTop1
            Application.DoEvents()
            ' When the stop is reached, the second reel's offset follows the first, and SD1–SD3
            ' take the PreSD values for the result check.
            If DrmActLevel = 24 Then

                NTop2 = NTop1
                SD1 = PreSD1
                SD2 = PreSD2
                SD3 = PreSD3

                Exit While

            End If

        End While

    End Sub

    ''' <summary>
    ''' Reach stop for the third reel that first rests on SD2's symbol, then speeds up again and
    ''' stops on the next symbol in the spin direction.
    ''' </summary>
    Private Sub DRM_RCHSTP3()

        Dim SA3 As Long

        Dim XSD As Integer

        DrmActLevel = 19

        XSD = SD2

        While True

            If FcEnd Then Exit Sub

            TMwaitMM(回転間隔3)
            If DrmForw = 0 Then
                SA3 = DrmSabun(NTop3, XSD, 0)
            Else
                SA3 = DrmSabun(NTop3, XSD, 1)
            End If

            Select Case DrmActLevel

                Case 19
                    停止2 = timeGetTime()
                    経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
                    If 経過2 >= リーチ時間 Then
                        DrmActLevel = 20
                    End If

                Case 20

                    If 2 * HeSig < SA3 And SA3 < 4 * HeSig Then
                        DrmActLevel = 21
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                Case 21
                    If SA3 < 2 * HeSig Then
                        NTopAdd3 = TopSpeed3 / 4
                        DrmActLevel = 22
                    End If

                Case 22
                    If SA3 < HeSig Then 'アップ 
                        NTopAdd3 = TopSpeed3 / 8
                        DrmActLevel = 23
                        If SA3 < 150 Then
                            NTopAdd3 = 3
                            DrmActLevel = 24
                            If SA3 < 80 Then
                                NTopAdd3 = 2
                                DrmActLevel = 25
                            End If
                        End If
                    End If
                Case 23
                    If SA3 < 150 Then
                        NTopAdd3 = 3
                        DrmActLevel = 24
                    End If
                Case 24
                    If SA3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 25
                    End If

                Case 25
                    If SA3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 26
                    End If


                ' After the pause the target becomes SD2's neighbour: SD2+1 when DrmForw is 0,
                ' otherwise SD2-1, wrapping at the ends. For example, with 8 symbols SD2 = 8 gives
                ' 1, and SD2 = 1 in the other direction gives 8.
                Case 26
                    If NTop3 = Vdat(XSD) Then 'ブレーキ（最初)
                        DrmActLevel = 27
                        TMwaitMM(200)

                        If DrmForw = 0 Then
                            XSD = SD2 + 1
                            If XSD > Drm_suu Then XSD = 1
                        Else
                            XSD = SD2 - 1
                            If XSD = 0 Then XSD = Drm_suu
                        End If
                    End If

                ' The step grows by 1 per tick while SA3 exceeds half a HeSig, then braking
                ' resumes at level 28.
                Case 27
                    If SA3 > HeSig / 2 Then
                        NTopAdd3 += 1
                    Else
                        DrmActLevel = 28
                    End If

                Case 28
                    If SA3 < 80 Then
                        NTopAdd3 = 2
                        DrmActLevel = 29
                    End If

                Case 29
                    If SA3 < 20 Then
                        NTopAdd3 = 1
                        DrmActLevel = 30
                    End If

                Case 30
                    If NTop3 = Vdat(XSD) Then
                        NTopAdd3 = 0
                        DrmActLevel = 31
                    End If

            End Select

            If DrmForw = 0 Then
                NTop3 = (NTop3 - NTopAdd3)
                If NTop3 < (-HeGK) Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = (NTop3 + NTopAdd3)
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            DRMG(2).Top = NTop3

            Application.DoEvents()
            If DrmActLevel = 31 Then Exit While

        End While

    End Sub

    ''' <summary>
    ''' Brakes the third reel onto a symbol next to SD2, chosen at random, unless StopPT 15 or 16
    ''' demands SD3; it uses its own levels 50 to 56.
    ''' </summary>
    Private Sub DRM_RCHSTP4PRE()

        Dim SA3 As Long

        DrmActLevel = 50

        Dim WinNum As Integer

        Randomize()
        ' Picks SD2+1 or SD2-1 with equal chance and wraps, e.g. SD2 = 1 picking -1 gives 0, which
        ' becomes Drm_suu.
        If Rnd() < 0.5 Then
            WinNum = SD2 + 1
        Else
            WinNum = SD2 - 1
        End If

        If WinNum = 0 Then WinNum = Drm_suu
        If WinNum > Drm_suu Then WinNum = 1

        If StopPT = 15 Then
            WinNum = SD3
        End If

        If StopPT = 16 Then
            WinNum = SD3
        End If


        While True

            If FcEnd Then Exit Sub

            TMwaitMM(回転間隔3)
            If DrmForw = 0 Then
                SA3 = DrmSabun(NTop3, WinNum, 0)
            Else
                SA3 = DrmSabun(NTop3, WinNum, 1)
            End If

            Select Case DrmActLevel

                Case 50
                    ' Braking begins only once SA3 falls between HeSig and 2 HeSig.
                    If HeSig < SA3 And SA3 < 2 * HeSig Then 'アップ 
                        DrmActLevel = 51
                        NTopAdd3 = TopSpeed3 / 2
                    End If

                Case 51

                    If SA3 < HeSig Then 'アップ 
                        NTopAdd3 = (TopSpeed3 / 4)
                        DrmActLevel = 52
                        If SA3 < 80 Then
                            NTopAdd3 = 3
                            DrmActLevel = 53
                        End If
                    End If

                Case 52
                    If SA3 < 80 Then
                        NTopAdd3 = 3
                        DrmActLevel = 53
                    End If
                Case 53
                    If SA3 < 30 Then
                        NTopAdd3 = 2
                        DrmActLevel = 54
                    End If

                Case 54
                    If SA3 < 10 Then
                        NTopAdd3 = 1
                        DrmActLevel = 55
                    End If

                Case 55
                    If NTop3 = Vdat(WinNum) Then
                        DrmActLevel = 56
                        NTopAdd3 = 0
                    End If

            End Select

            If DrmForw = 0 Then
                NTop3 = (NTop3 - NTopAdd3)
                If NTop3 < (-HeGK) Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = (NTop3 + NTopAdd3)
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            DRMG(2).Top = NTop3

            Application.DoEvents()
            If DrmActLevel = 56 Then Exit While

        End While

        ' Only stop pattern 15 adds a 200 ms hold after the reel rests.
        If StopPT = 15 Then
            TMwaitMM(200)
        End If

    End Sub

    ''' <summary>
    ''' Reach action on the third reel alone. Each pass accelerates, brakes and stops on a target,
    ''' and this repeats until a pass started after the reach time plus 3 seconds stops on SD3.
    ''' </summary>
    Private Sub DRM_RCHSTP4()

        Dim SA3 As Long
        Dim WinNum As Integer

        Dim ReachAction As Boolean

        Dim ReachTyuf As Boolean


        ' The alternate target is a random neighbour of SD2, wrapped into 1 to Drm_suu.
        Randomize()
        If Rnd() < 0.5 Then
            WinNum = SD2 + 1
        Else
            WinNum = SD2 - 1
        End If

        If WinNum = 0 Then WinNum = Drm_suu
        If WinNum > Drm_suu Then WinNum = 1

        ReachAction = True
        ReachTyuf = False
TOP_START:

        Dim XSD As Integer

        DrmActLevel = 20


        ' ReachAction is never set back to True. So only the first pass targets SD2, and later passes
        ' target WinNum until the time limit switches to SD3.
        If ReachAction Then
            XSD = SD2

            ReachAction = False

        Else
            XSD = WinNum
        End If

        停止2 = timeGetTime()
        経過2 = (CDbl(停止2) - CDbl(開始2)) / 1000
        If 経過2 >= リーチ時間 + 3 Then
            ReachTyuf = True
            XSD = SD3
        End If

        While True

            If FcEnd Then Exit Sub

            TMwaitMM(回転間隔3)
            If DrmForw = 0 Then
                SA3 = DrmSabun(NTop3, XSD, 0)
            Else
                SA3 = DrmSabun(NTop3, XSD, 1)
            End If

            Select Case DrmActLevel

                Case 20
                    ' Acceleration builds on the previous step, which the stop at level 28 leaves
                    ' at 0.
                    If NTopAdd3 < 2 * TopSpeed3 Then
                        NTopAdd3 += TopINC
                    Else
                        DrmActLevel = 21
                    End If

                Case 21

                    If Math.Abs(NTop3 - Vdat(XSD)) <= 2 * TopSpeed3 And Math.Abs(NTop3) > Vdat(XSD) Then
                        DrmActLevel = 22
                    End If

                ' This level only waits for SA3 to enter the HeSig window; the step is unchanged
                ' until level 23.
                Case 22
                    If HeSig <= SA3 And SA3 < (2 * HeSig) Then 'アップ 
                        DrmActLevel = 23
                    End If

                Case 23
                    If SA3 < HeSig Then
                        DrmActLevel = 24
                        NTopAdd3 = (TopSpeed3 / 2)
                    End If

                Case 24
                    ' Nested tests let one tick jump as far as level 27 with step 3 when SA3 is
                    ' already under 15.
                    If SA3 < (HeSig / 2) Then
                        NTopAdd3 = (TopSpeed3 / 4)
                        DrmActLevel = 25
                        If SA3 < 50 Then
                            NTopAdd3 = 5
                            DrmActLevel = 26
                        End If

                        If SA3 < 15 Then
                            NTopAdd3 = 3
                            DrmActLevel = 27
                        End If

                    End If

                Case 25
                    If SA3 < 50 Then
                        NTopAdd3 = 5
                        DrmActLevel = 26
                    End If

                Case 26
                    If SA3 < 15 Then
                        NTopAdd3 = 3
                        DrmActLevel = 27
                    End If

                Case 27
                    If SA3 < 5 Then
                        NTopAdd3 = 1
                        DrmActLevel = 28
                    End If

                Case 28
                    If NTop3 = Vdat(XSD) Then
                        DrmActLevel = 29
                        NTopAdd3 = 0
                        TMwaitMM(200)
                    End If

            End Select

            If DrmForw = 0 Then
                NTop3 = (NTop3 - NTopAdd3)
                If NTop3 < (-HeGK) Then
                    NTop3 = NTop3 + HeGK
                End If
            Else
                NTop3 = (NTop3 + NTopAdd3)
                If NTop3 > 0 Then
                    NTop3 = NTop3 - HeGK
                End If
            End If

            DRMG(2).Top = NTop3

            Application.DoEvents()
            If DrmActLevel = 29 Then Exit While

        End While

        ' Only the pass aimed at SD3 ends the routine; SD1–SD3 are left as they are, unlike
        ' DRM_RCHSTP7.
        If DrmActLevel = 29 And ReachTyuf = True Then
            Exit Sub
        End If

        Application.DoEvents()

        GoTo TOP_START

    End Sub

End Class
