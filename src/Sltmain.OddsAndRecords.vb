' Draws a winning symbol for each draw from per-symbol probability tables and keeps those tables
' in step with the stock left after each result. One uniform random number is compared against a
' running sum of one table, chosen by a time window or a draw-count range. If no symbol is hit,
' the result is "-" (SDnum 99) until the "-" quota is used up; after that a symbol with stock is
' forced. Counts and table 1 persist in KAKURND1.REC beside the executable, so each pass must read
' that file, draw, recalculate and then write it back. Multiple-draw results are kept in AtaMlt,
' shown through BOT2 and logged as fixed-length records from record TyuNum on.
Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    '確率調整処理用
    '複数抽選処理用
#Region "確率調整処理"
#Region "確率調整処理(デフォルト)"
'**********************************************************************
Private Sub 確率調整_R1()
'*機能　全体の確率調整を行う。
Dim SP, RN As Single, a As Integer
Dim NowSec As Long  '127用


    ' Seconds since midnight, the same scale as SpST1 and SpEN1; for example 13:05:20 gives
    ' 3600*13 + 60*5 + 20 = 47120.
    NowSec = 3600 * Hour(Now) + 60 * Minute(Now) + Second(Now)

Dim KAKTYPE As Integer      '0ならデフォルト確率,1なら確率演出1,2なら確率演出2,3なら確率演出3
Dim SpST1, SpST2, SpEN1, SpEN2 As Long        '特定時間中だった時の開始時間、終了時間を秒に変換したもの

    ' The checks below run in order and each one overwrites KAKTYPE, so when several apply the
    ' last one wins: 5 over 4 over 3 over 2 over 1 over 0.
    KAKTYPE = 0
    If KaKuse1 = True Then KAKTYPE = 1

    If SpKakType = 1 And KaKuse2 = True Then
        'The Min-Time
        'The Max-Time
        SpST1 = (Hour(STime1) * 3600) + (Minute(STime1) * 60) + Second(STime1)
        SpEN1 = (Hour(ETime1) * 3600) + (Minute(ETime1) * 60) + Second(ETime1)
        ' The window is inclusive at both ends and compares seconds within a single day.
        If SpST1 <= NowSec And NowSec <= SpEN1 Then
            KAKTYPE = 2
        End If
    End If

    If SpKakType = 1 And KaKuse3 = True Then
        'The Min-Time
        'The Max-Time
        SpST2 = (Hour(STime2) * 3600) + (Minute(STime2) * 60) + Second(STime2)
        SpEN2 = (Hour(ETime2) * 3600) + (Minute(ETime2) * 60) + Second(ETime2)
        If SpST2 <= NowSec And NowSec <= SpEN2 Then
            KAKTYPE = 3
        End If
    End If

    If SpKakType = 2 And KaKuse4 = True Then
        ' The draw-count range is inclusive; for example STHon1 = 10 and ETHon1 = 20 match draws
        ' 10 through 20.
        If STHon1 <= TyuNum And TyuNum <= ETHon1 Then
            KAKTYPE = 4
        End If
    End If

    If SpKakType = 2 And KaKuse5 = True Then
        If STHon2 <= TyuNum And TyuNum <= ETHon2 Then
            KAKTYPE = 5
        End If
    End If


    '該当図柄があればTrueにする
    Dim ZT As Boolean

    ZT = False
    Randomize()
    ' RN lies in [0,1). With shares 0.1, 0.2 and 0.3 and RN = 0.25, SP becomes 0.1 (no match) and
    ' then 0.3 (match), so symbol 2 is chosen. An RN at or above the sum of all shares falls in
    ' the "-" share and matches no symbol.
    RN = Rnd()              '当たり図柄調整用の乱数
    SP = 0

    For a = 0 To Drm_suu - 1
        Select Case KAKTYPE
            Case 0
                SP = SP + KAK_P1(a)
                If RN < SP Then
                    SD1 = a + 1
                    SD2 = a + 1
                    SD3 = a + 1
                    ' Only the default table also copies the result into SX1 to SX3.
                    SX1 = SD1
                    SX2 = SD2
                    SX3 = SD3
                    ZT = True
                    Exit For
                End If
            Case 1
                SP = SP + KAK_P2(a)
                If RN < SP Then
                    SD1 = a + 1
                    SD2 = a + 1
                    SD3 = a + 1
                    ZT = True
                    Exit For
                End If
            Case 2
                SP = SP + KAK_P3(a)
                If RN < SP Then
                    SD1 = a + 1
                    SD2 = a + 1
                    SD3 = a + 1
                    ZT = True
                    Exit For
                End If
            Case 3
                SP = SP + KAK_P4(a)
                If RN < SP Then
                    SD1 = a + 1
                    SD2 = a + 1
                    SD3 = a + 1
                    ZT = True
                    Exit For
                End If
            Case 4
                SP = SP + KAK_P5(a)
                If RN < SP Then
                    SD1 = a + 1
                    SD2 = a + 1
                    SD3 = a + 1
                    ZT = True
                    Exit For
                End If
            Case 5
                SP = SP + KAK_P6(a)
                If RN < SP Then
                    SD1 = a + 1
                    SD2 = a + 1
                    SD3 = a + 1
                    ' In mode 5 this symbol's table-6 share is cleared once its booked hits reach
                    ' the ATA_P6 cap. The compare uses ATASUU from before this draw is booked.
                    If ATA_P6(a) <= ATASUU(a) Then KAK_P6(a) = 0
                    ZT = True
                    Exit For
                End If
        End Select

    Next
    '該当図柄がなしだったなら
    If ZT = False Then
        '図柄｢－｣の強制チェック
        If KAK_OUT2 >= KAK_OUT1 Then
            '残り本数１になった時に全体の確率を調整する
            For a = Drm_suu - 1 To 0 Step -1
                If HONSUU(a) > ATASUU(a) Then
                    ATASUU(a) = ATASUU(a) + 1
                    If HONSUU(a) <= ATASUU(a) Then
                        KAK_P1(a) = 0
                        KAK_P2(a) = 0
                        KAK_P3(a) = 0
                        KAK_P4(a) = 0
                    End If
                    SD1 = a + 1
                    SD2 = a + 1
                    SD3 = a + 1
                    ZT = True
                    Exit For
                End If
            Next
            '残り本数がなければ危険なので抽選終了
            If a = -1 Then
                MsgBox("残り本数がなくなりました。処理を終了します。", MsgBoxStyle.Information, "終了")
                Me.Close()
                FcEnd = True
                Exit Sub
            End If
        Else
            '図柄｢－｣のカウント
            KAK_OUT2 = KAK_OUT2 + 1
            '図柄｢－｣なのでSDnumに99を設定
            SDnum = 99
        End If
    End If
    If ZT = True Then
        ' SDnum takes the 1-based symbol number; a "-" result keeps the 99 set above.
        SDnum = SD1
    End If

End Sub
#End Region
#Region "確率調整処理(ストック)"
'**********************************************************************
Private Sub 確率調整_R2()
    Dim a As Integer
    Dim ZT As Boolean
    ZT = False
    
    ' Books the result already in SDnum without drawing again. Values up to 16 are symbol numbers
    ' (index SDnum-1): the hit goes into ATASUU and every table whose cap it reaches is cleared.
    ' Any other value counts as a "-" result.
    If SDnum <= 16 Then
        a = SDnum - 1
        ATASUU(a) = ATASUU(a) + 1
        If HONSUU(a) <= ATASUU(a) Then
            KAK_P1(a) = 0
            KAK_P2(a) = 0
            KAK_P3(a) = 0
            KAK_P4(a) = 0
        End If
        If ATA_P3(a) <= ATASUU(a) Then KAK_P3(a) = 0
        If ATA_P4(a) <= ATASUU(a) Then KAK_P4(a) = 0
        If ATA_P5(a) <= ATASUU(a) Then KAK_P5(a) = 0
        If ATA_P6(a) <= ATASUU(a) Then KAK_P6(a) = 0
        ZT = True
    End If
    If ZT = False Then
            '図柄｢－｣のカウント
            KAK_OUT2 = KAK_OUT2 + 1
    End If

End Sub
#End Region
#Region "確率変更計算"
''' <summary>
''' Rebuilds table 1 from the stock left and keeps, for each table, the share that falls to "-".
''' </summary>
Private Sub 確率変更計算()
Dim AT As Long

    AT = 0
    'すでに当たり投入された数を求める
    For a As Integer = 0 To Drm_suu - 1
        AT = AT + ATASUU(a)
    Next a
    '残り本数を求める
    残本数 = ZENSUU - (AT + KAK_OUT2)

    '確率の再設定(総本数÷残本数)
    For a As Integer = 0 To Drm_suu - 1
        If 残本数 >= 1 Then
            ' For example HONSUU 10, ATASUU 4 and 残本数 60 give 6/60 = 0.1. When 残本数 is 0 the tables
            ' keep their previous values. Table 2 follows table 1 only while KaKuse1 is off.
            KAK_P1(a) = (HONSUU(a) - ATASUU(a)) / 残本数
            If KaKuse1 = False Then KAK_P2(a) = KAK_P1(a)
        End If

        If KAK_P1(a) = 0 Then
            '該当図柄であれば残りの図柄の確率を上げる
            Dim KBANG As Single
            KBANG = KAK_P1(a)
            If SDnum - 1 = a Then
                For b As Integer = 0 To Drm_suu - 1
                    If b <> a Then
                        KAK_P2(b) = KAK_P2(b) + (KAK_P2(b) * KBANG)
                        KAK_P3(b) = KAK_P3(b) + (KAK_P3(b) * KBANG)
                        KAK_P4(b) = KAK_P4(b) + (KAK_P4(b) * KBANG)
                        KAK_P5(b) = KAK_P5(b) + (KAK_P5(b) * KBANG)
                        KAK_P6(b) = KAK_P6(b) + (KAK_P6(b) * KBANG)
                    End If
                Next
            End If
            ' A symbol whose table-1 share is 0 is cleared from every other table as well, so it
            ' cannot be drawn in any mode.
            KAK_P2(a) = 0
            KAK_P3(a) = 0
            KAK_P4(a) = 0
            KAK_P5(a) = 0
            KAK_P6(a) = 0
        End If
    Next a

    Dim APP1, APP2, APP3, APP4, APP5, APP6 As Single

    APP1 = 0
    APP2 = 0
    APP3 = 0
    APP4 = 0
    APP5 = 0
    APP6 = 0
    For a As Integer = 0 To Drm_suu - 1
        APP1 = APP1 + KAK_P1(a)
        APP2 = APP2 + KAK_P2(a)
        APP3 = APP3 + KAK_P3(a)
        APP4 = APP4 + KAK_P4(a)
        APP5 = APP5 + KAK_P5(a)
        APP6 = APP6 + KAK_P6(a)
    Next a
    ' Each table's "-" share is 1 minus its sum; for example shares summing to 0.85 leave 0.15.
    KAK_OUT3 = 1 - APP1
    KakDft1 = 1 - APP2
    KakDft2 = 1 - APP3
    KakDft3 = 1 - APP4
    KakDft4 = 1 - APP5
    KakDft5 = 1 - APP6

    ' Only when no "-" share is left are all special sets turned off and copied from KAK_P1. A
    ' share left is at least one draw in 残本数, so less than half of that is the rounding of the
    ' Single sum.
    If KAK_OUT3 < 0.5 / 残本数 Then
        KakDft1 = 0
        KaKuse1 = False
        KakDft2 = 0
        KaKuse2 = False
        KakDft3 = 0
        KaKuse3 = False
        KakDft4 = 0
        KaKuse4 = False
        KakDft5 = 0
        KaKuse5 = False
        For a As Integer = 0 To Drm_suu - 1
            KAK_P2(a) = KAK_P1(a)
            KAK_P3(a) = KAK_P1(a)
            KAK_P4(a) = KAK_P1(a)
            KAK_P5(a) = KAK_P1(a)
            KAK_P6(a) = KAK_P1(a)
        Next
    End If
End Sub
#End Region
#End Region
#Region "ストックを表示する"
''' <summary>
''' Swaps BOT1 for BOT2 and styles BOT2 from the MltStart settings. The text carries NM in
''' full-width digits, so NM 3 in mode 0 gives "３回分の抽選". Mode 3 reads MltNiTxt(NM - 1), so NM is
''' 1-based. The return value is always 0.
''' </summary>
Private Function LBSTOCKHYO(NM As Integer) As Integer

    BOT1.Visible = False
    If BOT2.Visible = False Then BOT2.Visible = True

    BOT2.ForeColor = ColorTranslator.FromWin32(MltStart文字色)        '複数抽選の開始通知の文字色
    Select Case MltStartSyu                     '複数抽選の開始通知の背景色
        Case 0
            BOT2.BorderStyle = BorderStyle.Fixed3D
            BOT2.BackColor = ColorTranslator.FromWin32(MltStart背景色)
        Case 1
            BOT2.BorderStyle = BorderStyle.Fixed3D
            BOT2.BackColor = Color.Transparent
        Case Else
            BOT2.BorderStyle = BorderStyle.None
            BOT2.BackColor = Color.Transparent
    End Select

    If MltStartBOLD = True Then
        BOT2.Font = New System.Drawing.Font(MltStartFONT, BOT2.Font.Size, BOT2.Font.Style Or Drawing.FontStyle.Bold)
    End If
    If MltStartITALIC = True Then
        ' When bold is also set, BOT2.Font is already bold here, so ORing in Italic gives both
        ' styles.
        BOT2.Font = New System.Drawing.Font(MltStartFONT, BOT2.Font.Size, BOT2.Font.Style Or Drawing.FontStyle.Italic)
    End If

    Select Case MltStartSet
        Case 0
            BOT2.Text = StrConv(Trim(Str(NM)), VbStrConv.Wide) & "回分の抽選"
        Case 1
            BOT2.Text = "ＢＥＴ－" & StrConv(Trim(Str(NM)), VbStrConv.Wide)
        Case 2
            BOT2.Text = "ＳＴＯＣＫ－" & StrConv(Trim(Str(NM)), VbStrConv.Wide)
        Case 3
            BOT2.Text = MltNiTxt(NM - 1)
    End Select

    If MltItch >= 2 Then
        ' Aligns BOT2's right edge with LB1's right edge.
        BOT2.Left = LB1.Left + LB1.Width - BOT2.Width
    End If


    Return (0)
End Function
#End Region
#Region "複数抽選処理 [At 90Rnd]"
''' <summary>
''' Each draw loads the saved state, draws, recalculates and saves, so later draws see the effect of
''' earlier ones. When HonEnd is set the loop returns at once, so the remaining AtaMlt entries and
''' the summary below are not updated.
''' </summary>
Private Sub 複数抽選処理()
Dim a, Y As Integer

    MltAtaSuu = 0
    For a = 1 To MltGoSuu
        'Read Rnd
        Call RndRelRead_MAIN()
        MltNo = a
        本数確認()
        If HonEnd = True Then Exit Sub
        確率調整()
        確率変更計算()
        AtaMlt(a) = SDnum

        'Write Rnd
        Call RndRelWrite_MAIN()
        Call UsrRndWrite()
    Next a

    ' The lowest result wins and 99 remains only when every draw was "-". For example results 99,
    ' 5 and 3 give SDnum 3 and MltAtaSuu 2.
    Y = 99
    For a = 1 To MltGoSuu
        If Y > AtaMlt(a) Then Y = AtaMlt(a)
        If AtaMlt(a) <= 16 Then MltAtaSuu = MltAtaSuu + 1
    Next a
    SDnum = Y
    If Y <> 99 Then
        SD1 = Y : SD2 = Y : SD3 = Y
    End If
End Sub

''' <summary>
''' Every draw starts again from the saved state and nothing is written back between draws. The
''' draws in one batch are therefore independent, and only the combined result is booked once at the
''' end.
''' </summary>
Private Sub 複数抽選処理一括()
Dim a, Y As Integer

    MltAtaSuu = 0
    For a = 1 To MltGoSuu
        'Read Rnd
        Call RndRelRead_MAIN()
        MltNo = a
        本数確認()
        If HonEnd = True Then Exit Sub
        '確率調整
        確率調整_R1()
        AtaMlt(a) = SDnum
    Next a

    Y = 99
    For a = 1 To MltGoSuu
        If Y > AtaMlt(a) Then Y = AtaMlt(a)
        If AtaMlt(a) <= 16 Then MltAtaSuu = MltAtaSuu + 1
    Next a
    SDnum = Y
    If Y <> 99 Then
        SD1 = Y : SD2 = Y : SD3 = Y
    End If
    '確率調整２とWrite
    ' From the saved state again, so that the last pass of 確率調整_R1 is not booked as well.
    Call RndRelRead_MAIN()
    確率調整_R2()
    確率変更計算()
    'Write Rnd
    Call RndRelWrite_MAIN()
    Call UsrRndWrite()

End Sub
#End Region
#Region "DRMが完全に動いているかどうか一定時間毎に確認するタイマー"
Private Sub DispTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DispTmr.Tick

    ' Restarts the DRM whenever it is reported as not running on a tick.
    If DRMACT = False Then Call DRM_Start()
End Sub
#End Region
#Region "乱数情報をデータファイルに書き込む(DRMシュミレーター用乱数ファイル)"
'KAKURND1.REC
Private Sub RndRelWrite_MAIN()
Dim FLNO As Integer

    FLNO = FreeFile()

    On Error GoTo ErrorTrap

    Dim RFLNL$ = My.Application.Info.DirectoryPath & "\KAKURND1.REC"
    FileClose(FLNO)

    'データファイルに書き込む
    FileOpen(FLNO, RFLNL$, OpenMode.Output)

    ' Record layout: 16 triples of HONSUU, ATASUU and KAK_P1, then ZENSUU, KAK_OUT1, KAK_OUT2,
    ' KAK_OUT3, 残本数 and SpKakType. Output mode replaces the whole file, and RndRelRead_MAIN reads
    ' the values back in this same order.
    For XX As Integer = 0 To 15
        WriteLine(FLNO, HONSUU(XX))
        WriteLine(FLNO, ATASUU(XX))
        WriteLine(FLNO, KAK_P1(XX))
    Next XX
    WriteLine(FLNO, ZENSUU)
    WriteLine(FLNO, KAK_OUT1)
    WriteLine(FLNO, KAK_OUT2)
    WriteLine(FLNO, KAK_OUT3)
    WriteLine(FLNO, 残本数)
    WriteLine(FLNO, SpKakType)

    FileClose(FLNO)

    Exit Sub

ErrorTrap:
    FileClose(FLNO)
    ' Any error while writing shows a message and End stops the whole application.
    MsgBox("データが不正です。(KAKURND1)", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "FileWrite")
    End
End Sub
#End Region
#Region "乱数情報をデータファイルから読み込む(DRMシュミレーター用乱数ファイル)"
'KAKURND1.REC
Private Sub RndRelRead_MAIN()
Dim FLNO As Integer

    FLNO = FreeFile()

    On Error GoTo ErrorTrap

    Dim RFLNL$ = My.Application.Info.DirectoryPath & "\KAKURND1.REC"

    Dim XX As Integer = 0

    FileClose(FLNO)

    'データファイルから読み込む
    FileOpen(FLNO, RFLNL$, OpenMode.Input)

    ' The order must match RndRelWrite_MAIN. Only table 1 is stored, so tables 2 to 6 keep their
    ' in-memory values apart from the clearing below.
    For XX = 0 To 15
        Input(FLNO, HONSUU(XX))
        Input(FLNO, ATASUU(XX))
        Input(FLNO, KAK_P1(XX))
    Next XX
    Input(FLNO, ZENSUU)
    Input(FLNO, KAK_OUT1)
    Input(FLNO, KAK_OUT2)
    Input(FLNO, KAK_OUT3)
    Input(FLNO, 残本数)
    Input(FLNO, SpKakType)

    FileClose(FLNO)

    'ついでにおかしな数字が入ってたら訂正してしまう(さらに楽屋チェックを通過かどうか)
    For XX = 0 To Drm_suu - 1
        ' Clears any table whose symbol has no stock left or has reached that table's cap.
        If HONSUU(XX) <= ATASUU(XX) Then
            KAK_P1(XX) = 0
            KAK_P2(XX) = 0
            KAK_P3(XX) = 0
            KAK_P4(XX) = 0
            KAK_P5(XX) = 0
            KAK_P6(XX) = 0
        End If
        If ATA_P3(XX) <= ATASUU(XX) Then
            KAK_P3(XX) = 0
        End If
        If ATA_P4(XX) <= ATASUU(XX) Then
            KAK_P4(XX) = 0
        End If
        If ATA_P5(XX) <= ATASUU(XX) Then
            KAK_P5(XX) = 0
        End If
        If ATA_P6(XX) <= ATASUU(XX) Then
            KAK_P6(XX) = 0
        End If
    Next

    FileClose(FLNO)

    Exit Sub

ErrorTrap:
    FileClose(FLNO)
    MsgBox("データが不正です。(KAKURND1)", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "FileRead")
    End
End Sub
#End Region
#Region "ログファイルに今回の抽選内容を書き込む"
''' <summary>
''' Writes one fixed-length record at record number TyuNum of LogFlName, replacing whatever that
''' slot held.
''' </summary>
Private Sub LogFileWrite()

Dim FLNO As Integer
Dim RT As RTDATA

    FLNO = FreeFile()
    RT = New RTDATA

    Try
        FileClose(FLNO)
        FileOpen(FLNO, LogFlName, OpenMode.Random, , , Len(RT))

        RT.DRX1 = "1"
        If MltUse = 1 Then
            RT.DR1 = "X" & A_string.Right("00" & Trim(Str(MltGoSuu)), 2)
        End If
        ' This test runs after the MltUse test, so a multiple draw of count 1 is logged as "NOR"
        ' and not "X01". For example MltGoSuu 5 gives "X05".
        If MltUse = 0 Or MltGoSuu = 1 Then
            RT.DR1 = "NOR"
        End If

        If WIN_NO <= 16 Then
            ' Results above 16 are logged as "99".
            RT.DR2 = Trim(Str(WIN_NO))
        Else
            RT.DR2 = "99"
        End If
        RT.DR3 = Trim(Str(SD1))
        RT.DR4 = Trim(Str(SD2))
        RT.DR5 = Trim(Str(SD3))
        RT.DR6 = Format(Now, "yy/MM/dd") & " " & Format(Now, "hh:mm:ss")
        If REACH_STP = True Then
            RT.DR7 = "R" : RT.DR8 = Trim(Str(StopPT))
        Else
            RT.DR7 = "" : RT.DR8 = ""
        End If

        FilePut(FLNO, RT, TyuNum)
        FileClose(FLNO)

    Catch ex As Exception
        FileClose(FLNO)

        MsgBox("ﾛｸﾞﾌｧｨﾙ保存時にｴﾗｰがでました！", MsgBoxStyle.Critical, "保存時のｴﾗｰ")
        Err.Clear()
    End Try

End Sub

Private Sub LogFileWrite_Mlt()

Dim FLNO As Integer
Dim RT As RTDATA
Dim RX, RY As Integer
Dim WT As Boolean

    FLNO = FreeFile()
    RT = New RTDATA

    Try
        FileClose(FLNO)
        FileOpen(FLNO, LogFlName, OpenMode.Random, , , Len(RT))

        RT.DRX1 = "1"
        ' "M" and the two-digit count mark the summary record of a multiple draw.
        RT.DR1 = "M" & A_string.Right("00" & Trim(Str(MltGoSuu)), 2)
        If WIN_NO <= 16 Then
            RT.DR2 = Trim(Str(WIN_NO))
        Else
            RT.DR2 = "99"
        End If
        RT.DR3 = Trim(Str(SD1))
        RT.DR4 = Trim(Str(SD2))
        RT.DR5 = Trim(Str(SD3))
        RT.DR6 = Format(Now, "yy/MM/dd") & " " & Format(Now, "hh:mm:ss")
        If REACH_STP = True Then
            RT.DR7 = "R" : RT.DR8 = Trim(Str(StopPT))
        Else
            RT.DR7 = "" : RT.DR8 = ""
        End If

        '１行目に｢抽選回数｣,｢最後に当たった１位に入った時の図柄｣を書く
        FilePut(FLNO, RT, TyuNum)
        ' The continuation records keep DRX1 and DR1 and carry only the draw result in DR2.
        RT.DR3 = "" : RT.DR4 = "" : RT.DR5 = "" : RT.DR6 = "" : RT.DR7 = "" : RT.DR8 = ""
        'その後１位になったときの抽選番号を書く
        WT = False
        RY = 1
        ' Records after the summary go to TyuNum+1 onward. The first draw equal to the summary's
        ' result (WIN_NO, or 99 for a loss) is skipped because the summary already holds it. For
        ' example, draws 3, 99, 3 with WIN_NO 3 give a summary, then 99 at TyuNum+1 and 3 at
        ' TyuNum+2.
        For RX = 1 To MltGoSuu
            If AtaMlt(RX) = If(WIN_NO <= 16, WIN_NO, 99) And WT = False Then WT = True : Continue For
            RT.DRX1 = "1"
            RT.DR2 = Trim(Str(AtaMlt(RX)))
            FilePut(FLNO, RT, TyuNum + RY)
            RY = RY + 1
        Next

        FileClose(FLNO)


    Catch ex As Exception
        FileClose(FLNO)
        MsgBox("ﾛｸﾞﾌｧｨﾙ保存時にｴﾗｰがでました！(複数抽選)", MsgBoxStyle.Critical, "保存時のｴﾗｰ")
        Err.Clear()
    End Try

End Sub
#End Region

End Class
