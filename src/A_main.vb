' Holds the program's settings and run-time values as module globals and moves three groups of
' them between plain-text record files in the program's directory. It uses VB sequential I/O,
' where each reader must take the fields in exactly the order its writer puts them. KanriRead
' loads the management data or, when the file is missing, flags the first-run set-up; KanriInit
' and KanriDataInit supply the factory values for that set-up. RndSetInit builds the factory prize
' table. RndDataInit starts a new game: it zeroes the wins and the special odds, saves
' KAKURND1.REC and KAKURND2.REC, and empties the log. Screen sizing, waiting, tick and cursor
' helpers, and two fixed-length record layouts serve the screens.
Option Explicit On

''' <summary>
''' Globals of the program and the routines that keep the management data (KANRIDAT.REC), the prize
''' counts (KAKURND1.REC) and the special odds (KAKURND2.REC). Colours are Win32 colour values
''' (ColorTranslator.FromWin32/ToOle), fonts are face names, times are "HH:mm:ss" strings.
''' The settings groups that the menu screens edit are read and written by A_kankyou.
''' </summary>
Module A_main

    '===<< 管理データ (KANRIDAT.REC) >>===
    Public DisPlayMode As Integer       ' 0 抽選, 1/2 ディスプレイモード
    Public WhyoTime As Integer          ' 結果表示の秒数 (ディスプレイモード)
    Public CtsMode As Integer           ' カスタマイズ(強制当選)モード
    Public CtsSettei As Boolean         ' 設定初期化画面にカスタマイズ欄を出す
    Public InitPlay As Boolean          ' 出荷時設定フラグ
    Public 初回登録 As Boolean          ' インストール直後の初期設定要求
    Public Drm_suu As Integer           ' 図柄(賞)の数
    Public LogFlName As String          ' 抽選ログ
    Public UsrFlName As String          ' 利用者ファイル

    '===<< 本数・確率 (KAKURND1.REC) >>===
    Public HONSUU(15) As Long           ' 各賞の本数
    Public ATASUU(15) As Long           ' 各賞の当選数
    Public KAK_P1(15) As Single         ' 基本確率
    Public ZENSUU As Long               ' 総抽選数
    Public KAK_OUT1 As Long             ' ハズレ(－)の数
    Public KAK_OUT2 As Long             ' ハズレ(－)の出た数
    Public KAK_OUT3 As Single           ' ハズレ(－)の確率
    ''' <summary>
    ''' Draws still left in the current game; RndSetInit and RndDataInit both reset it to ZENSUU.
    ''' </summary>
    Public 残本数 As Long
    Public SpKakType As Integer         ' 1 時間帯, 2 抽選番号

    '===<< 確率調整 (KAKURND2.REC) >>===
    Public KAK_P2(15), KAK_P3(15), KAK_P4(15), KAK_P5(15), KAK_P6(15) As Single
    Public ATA_P3(15), ATA_P4(15), ATA_P5(15), ATA_P6(15) As Long
    Public KaKuse1, KaKuse2, KaKuse3, KaKuse4, KaKuse5 As Boolean
    Public KakDft1, KakDft2, KakDft3, KakDft4, KakDft5 As Single
    ''' <summary>
    ''' RndDataInit and UsrRndInit reset all four to "00:00:00".
    ''' </summary>
    Public STime1, ETime1, STime2, ETime2 As String
    ''' <summary>
    ''' Reset to 0 by RndDataInit and UsrRndInit, and saved in KAKURND2.REC after the four times.
    ''' </summary>
    Public STHon1, ETHon1, STHon2, ETHon2 As Long

    '===<< 1 動作 >>===
    Public StopHow As Integer           ' 0 自動, 1 ボタン, 2 マイク
    Public ストップ使用 As Boolean
    Public StartLock As Integer
    Public RollSyu As Integer
    Public マウス使用 As Boolean
    Public MsAreLmt As Boolean
    Public 本数表示 As Boolean
    Public LogUse As Boolean
    Public 停止時間 As Integer          ' 秒
    Public DrmUse3 As Boolean           ' 左・中・右で別のドラム画像

    '===<< 2 画面 >>===
    Public 抽選背景色, ドラム枠色, 停止枠色 As Integer
    Public 見出文字, 見出FONT As String
    Public 見出BOLD, 見出ITALIC As Boolean
    Public 見出文字色, 見出背景色 As Integer
    Public アタリFONT As String
    Public アタリBOLD, アタリITALIC As Boolean
    Public アタリ文字色, アタリ背景色 As Integer
    Public ハズレFONT As String
    Public ハズレBOLD, ハズレITALIC As Boolean
    Public ハズレ文字色, ハズレ背景色 As Integer
    Public 本数FONT As String
    Public 本数BOLD, 本数ITALIC As Boolean
    Public 本数文字色, 本数背景色 As Integer
    Public SBFONT As String
    Public SBBOLD, SBITALIC As Boolean
    Public スタート文字, 加速文字, ストップ文字, 減速文字, 停止文字 As String
    Public スタート文字色, 加速文字色, ストップ文字色, 減速文字色, 停止文字色 As Integer
    Public スタート背景色, 加速背景色, ストップ背景色, 減速背景色, 停止背景色 As Integer
    Public KEY説明 As Boolean

    '===<< 3 サウンド, H 当落音 >>===
    Public 音使用 As Boolean
    ''' <summary>Sound file of each event: 0 spin, 1 stop, 2 reach, 3 lose, 4 win, 5 win of tier 1.</summary>
    Public SndFnm(5) As String

    '===<< 4 マイク >>===
    Public SndGoLV As Integer
    Public SndCutLV As Integer
    Public VoiceHyo As Boolean

    '===<< 5 表示テキスト, 6 表示画像 >>===
    Public AtaName(15) As String        ' 各賞の名前
    Public HazName(1) As String         ' 0 リーチ後のハズレ, 1 ハズレ
    ''' <summary>Image of each result (0-15 tiers, 16-17 losses); empty for none.</summary>
    Public HyoImgFnm(17) As String

    '===<< 7 背景他 >>===
    Public BackBtHyo As Boolean
    Public BackBtSyu As Integer
    Public BackGamUse As Boolean
    Public BackGamFNM As String
    Public BackMiHyo As Boolean
    Public BackMiSyu As Integer
    Public UpGamUse As Boolean
    Public UpGamFnm As String

    '===<< 8 待機 >>===
    Public TkGamUse As Boolean
    Public TkGamFnm As String
    Public WaitSndUse As Boolean
    Public WaitSndFnm As String
    Public TkTime As Integer
    Public WaitTime As Integer

    '===<< 9 効果 >>===
    Public WakuUse As Boolean
    ''' <summary>
    ''' Nine colours, 0 to 8; KanriInit copies them from its Cols table.
    ''' </summary>
    Public WakuCol(8) As Integer
    Public WakuInt1, WakuInt2, WakuInt3 As Integer
    Public WakuW As Integer
    Public アタリ表示, ハズレ表示 As Boolean
    Public アタリ静止時間, ハズレ静止時間 As Integer
    Public 終了表示 As Boolean

    '===<< A リーチ配分 >>===
    Public 特殊リーチ As Integer
    ''' <summary>
    ''' Nine values, 0 to 8; KanriInit copies them from its RL table.
    ''' </summary>
    Public SpKakuRL(8) As Integer
    Public リーチ確率 As Integer
    Public ReachCut As Integer
    Public リーチ時間 As Integer

    '===<< B ドラムスピード >>===
    Public 最高速度1, 最高速度2, 最高速度3 As Integer
    Public 回転間隔1, 回転間隔3 As Integer
    Public 動作間隔 As Integer

    '===<< C カスタマイズ >>===
    Public CzMode As Boolean
    Public CzName As String
    Public CzCode As String
    ''' <summary>
    ''' 27 entries, 0 to 26, all zeroed by KanriInit.
    ''' </summary>
    Public CzSet(26) As Integer
    Public CzSgy As Integer
    Public CzKaiJyo As Boolean

    '===<< D 複数抽選 >>===
    Public MltUse As Integer
    Public MltMax As Integer
    Public MltKey As Integer
    Public MltItch As Integer
    Public MltResHYo As Integer
    Public MltStartSet, MltStartSyu As Integer
    Public MltStartFONT As String
    Public MltStartBOLD, MltStartITALIC As Boolean
    Public MltStart文字色, MltStart背景色 As Integer
    Public MltHyoAtaSyu As Integer
    Public MltHyoAtaFONT As String
    Public MltHyoAtaBOLD, MltHyoAtaITALIC As Boolean
    Public MltHyoAta文字色, MltHyoAta背景色 As Integer
    Public MltHyoFleSyu As Integer
    Public MltHyoFleFONT As String
    Public MltHyoFleBOLD, MltHyoFleITALIC As Boolean
    Public MltHyoFle文字色, MltHyoFle背景色 As Integer
    ''' <summary>
    ''' 50 texts, 0 to 49, all emptied by KanriInit.
    ''' </summary>
    Public MltNiTxt(49) As String

    '===<< F スケジュール(外部操作) >>===
    Public OutOpx As Boolean
    Public OutStartSyu As Integer
    Public OutFlName As String

    '===<< G ドラムサイズ・位置 >>===
    Public DrmSizeA As Boolean          ' True: 画面に合わせる
    ''' <summary>
    ''' Pixel size used for both the width and the height of a drum cell when DrmSizeA is False (as
    ''' S_rnd3 does); KanriInit stores the fitted DRM_W here.
    ''' </summary>
    Public DrmSizeValue As Integer
    Public DrmPlaceA As Boolean         ' True: 中央
    ''' <summary>
    ''' KanriInit centres the three drums with these; see the worked example there.
    ''' </summary>
    Public DrmPlaceX, DrmPlaceY As Integer

    '===<< 実行中の値 >>===
    Public IDnum As Boolean             ' ライセンス(S_id だけが決める)
    Public IDST As String
    Public GAM_W, GAM_H As Integer      ' 画面の大きさ
    Public DRM_W, DRM_H As Integer      ' ドラム一コマの大きさ
    ''' <summary>
    ''' Selects the drum image that S_rnd3 edits; its values 0, 1 and 2 index that form's file-name
    ''' and title arrays, so any other value throws IndexOutOfRangeException there.
    ''' </summary>
    Public DrmSetFlg As Integer
    Public DrmSizeCHG As Boolean
    Public InitEndFlg As Boolean
    Public WIN_NO As Integer            ' 1-16 賞, 17 リーチ後のハズレ, 18 ハズレ, 99 終了
    Public MltGoSuu As Integer
    Public MltAtaSuu As Integer
    Public AtaMlt(50) As Integer
    Public OtFlg, OtDeJun, OtDrm1, OtDrm2, OtDrm3, OtDate, OtTime, OtResult, OtReJun, OtSirial, OtNiniData As String
    Public RecVirCmd, RecVirName As String
    Public VolSndNam, VolCtlNam As String

    ''' <summary>
    ''' Counter returned by ShowCursor, kept only in this module and starting at 0: a hide takes it
    ''' to -1, the following show back to 0.
    ''' </summary>
    Private CursorCount As Integer

    ''' <summary>
    ''' Every .REC file, and the factory log, user and output file names, are built by this in the
    ''' directory of the program's executable.
    ''' </summary>
    Private Function KanriPath(ByVal Fnm As String) As String
        Return My.Application.Info.DirectoryPath & "\" & Fnm
    End Function

    '----------------------------------------------------------------
    ' 管理データ: a missing file asks for the first-run set-up and the factory data.
    '----------------------------------------------------------------
    Public Sub KanriRead()
        Dim FLNO As Integer = FreeFile()
        ' When the file is missing, only the two flags change; every other management field keeps
        ' its current value until the first-run set-up fills it.
        If Not IO.File.Exists(KanriPath("KANRIDAT.REC")) Then
            初回登録 = True
            InitPlay = True
            Exit Sub
        End If
        ' The nine Input calls must stay in the same order and of the same types as the WriteLine
        ' calls in KanriWrite, or a field is read into the wrong variable or fails to convert.
        FileOpen(FLNO, KanriPath("KANRIDAT.REC"), OpenMode.Input)
        Try
            Input(FLNO, DisPlayMode)
            Input(FLNO, WhyoTime)
            Input(FLNO, CtsMode)
            Input(FLNO, CtsSettei)
            Input(FLNO, InitPlay)
            Input(FLNO, 初回登録)
            Input(FLNO, Drm_suu)
            Input(FLNO, LogFlName)
            Input(FLNO, UsrFlName)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one field per line; WriteLine quotes strings and writes Booleans as #TRUE# or
    ''' #FALSE#, which Input reads back into the Boolean fields.
    ''' </summary>
    Public Sub KanriWrite()
        Dim FLNO As Integer = FreeFile()
        FileOpen(FLNO, KanriPath("KANRIDAT.REC"), OpenMode.Output)
        WriteLine(FLNO, DisPlayMode)
        WriteLine(FLNO, WhyoTime)
        WriteLine(FLNO, CtsMode)
        WriteLine(FLNO, CtsSettei)
        WriteLine(FLNO, InitPlay)
        WriteLine(FLNO, 初回登録)
        WriteLine(FLNO, Drm_suu)
        WriteLine(FLNO, LogFlName)
        WriteLine(FLNO, UsrFlName)
        FileClose(FLNO)
    End Sub

    ''' <summary>
    ''' Factory management data. 初回登録 is left as it is: the first-run set-up that follows reads it.
    ''' The drawing log is cleared with the counts it logged, as 新規ゲーム clears it.
    ''' </summary>
    Public Sub KanriDataInit()
        DisPlayMode = 0
        WhyoTime = 5
        CtsMode = 0
        CtsSettei = False
        InitPlay = False
        ' Eight tiers, matching the eight entries of the factory prize table in RndSetInit.
        Drm_suu = 8
        ' The two paths are set before LogClr so that it empties the log, and deletes the user
        ' file, at these factory paths.
        LogFlName = KanriPath("SLTLOG.REC")
        UsrFlName = KanriPath("SLTUSR.REC")
        LogClr()
    End Sub

    ''' <summary>
    ''' First-run set-up: every settings group to its factory value, the drums fitted to the screen,
    ''' all groups and the management data written.
    ''' </summary>
    Public Sub KanriInit()
        StopHow = 0 : ストップ使用 = True : StartLock = 0 : RollSyu = 0 : マウス使用 = True
        MsAreLmt = False : 本数表示 = True : LogUse = True : 停止時間 = 3 : DrmUse3 = False

        抽選背景色 = &H400000 : ドラム枠色 = &HC0C0C0 : 停止枠色 = &HFF&
        見出文字 = "すろろっと５ 抽選会" : 見出FONT = "MS UI Gothic" : 見出BOLD = True : 見出ITALIC = False
        見出文字色 = &HFFFFFF : 見出背景色 = &H800000
        アタリFONT = "MS UI Gothic" : アタリBOLD = True : アタリITALIC = False
        アタリ文字色 = &HFF& : アタリ背景色 = &HFFFFFF
        ハズレFONT = "MS UI Gothic" : ハズレBOLD = False : ハズレITALIC = False
        ハズレ文字色 = &HFF0000 : ハズレ背景色 = &HFFFFFF
        本数FONT = "MS UI Gothic" : 本数BOLD = False : 本数ITALIC = False
        本数文字色 = &H0& : 本数背景色 = &HFFFFFF
        SBFONT = "MS UI Gothic" : SBBOLD = True : SBITALIC = False
        スタート文字 = "スタート" : 加速文字 = "加速中" : ストップ文字 = "ストップ" : 減速文字 = "減速中" : 停止文字 = "停止"
        スタート文字色 = &HFFFFFF : 加速文字色 = &HFFFFFF : ストップ文字色 = &HFFFFFF : 減速文字色 = &HFFFFFF : 停止文字色 = &HFFFFFF
        スタート背景色 = &H8000& : 加速背景色 = &H808000 : ストップ背景色 = &HFF& : 減速背景色 = &H8080& : 停止背景色 = &H808080
        KEY説明 = True

        音使用 = False : SndGoLV = 20 : SndCutLV = 10 : VoiceHyo = True
        Dim I As Integer
        For I = 0 To 5
            SndFnm(I) = ""
        Next
        ' Tiers 0 to 7 take these names and tiers 8 to 15 a numbered name: I = 8 gives CStr(9) &
        ' "等賞", that is "9等賞".
        Dim Names() As String = {"特賞", "１等賞", "２等賞", "３等賞", "４等賞", "５等賞", "ラッキー賞", "残念賞"}
        For I = 0 To 15
            If I < Names.Length Then AtaName(I) = Names(I) Else AtaName(I) = CStr(I + 1) & "等賞"
        Next
        HazName(0) = "惜しい！" : HazName(1) = "ハズレ"
        For I = 0 To 17
            HyoImgFnm(I) = ""
        Next

        BackBtHyo = True : BackBtSyu = 0 : BackGamUse = False : BackGamFNM = ""
        BackMiHyo = True : BackMiSyu = 0 : UpGamUse = False : UpGamFnm = ""
        TkGamUse = False : TkGamFnm = "" : WaitSndUse = False : WaitSndFnm = "" : TkTime = 30 : WaitTime = 30

        WakuUse = True : WakuW = 6 : WakuInt1 = 10 : WakuInt2 = 20 : WakuInt3 = 30
        ' Must keep nine entries, since the loop below copies indexes 0 to 8 and a shorter array
        ' throws IndexOutOfRangeException.
        Dim Cols() As Integer = {&HFF&, &HFFFF&, &HFFFFFF, &HFF00&, &HFFFF00, &HFFFFFF, &HFF0000, &HFF00FF, &HFFFFFF}
        For I = 0 To 8
            WakuCol(I) = Cols(I)
        Next
        アタリ表示 = True : ハズレ表示 = True : アタリ静止時間 = 2 : ハズレ静止時間 = 1 : 終了表示 = True

        特殊リーチ = 30 : リーチ確率 = 30 : ReachCut = 17 : リーチ時間 = 3
        ' Nine entries, for the same reason as Cols above.
        Dim RL() As Integer = {20, 20, 20, 20, 10, 0, 30, 30, 30}
        For I = 0 To 8
            SpKakuRL(I) = RL(I)
        Next

        最高速度1 = 20 : 最高速度2 = 20 : 最高速度3 = 20 : 回転間隔1 = 10 : 回転間隔3 = 10 : 動作間隔 = 10

        CzMode = False : CzName = "" : CzCode = ""
        For I = 0 To 26
            CzSet(I) = 0
        Next

        MltUse = 0 : MltMax = 10 : MltKey = 0 : MltItch = 0 : MltResHYo = 1
        MltStartSet = 0 : MltStartSyu = 0 : MltStartFONT = "MS UI Gothic" : MltStartBOLD = True : MltStartITALIC = False
        MltStart文字色 = &HFFFFFF : MltStart背景色 = &H800000
        MltHyoAtaSyu = 0 : MltHyoAtaFONT = "MS UI Gothic" : MltHyoAtaBOLD = True : MltHyoAtaITALIC = False
        MltHyoAta文字色 = &HFF& : MltHyoAta背景色 = &HFFFFFF
        MltHyoFleSyu = 0 : MltHyoFleFONT = "MS UI Gothic" : MltHyoFleBOLD = False : MltHyoFleITALIC = False
        MltHyoFle文字色 = &HFF0000 : MltHyoFle背景色 = &HFFFFFF
        For I = 0 To 49
            MltNiTxt(I) = ""
        Next

        OutOpx = False : OutStartSyu = 0 : OutFlName = KanriPath("SLTOUT.TXT")

        ' DrmSizeA is set True before GamenHWChek because only then does it compute DRM_W and
        ' DRM_H from the screen.
        DrmSizeA = True : DrmPlaceA = True : DrmPlaceX = 0 : DrmPlaceY = 0
        Call GamenHWChek()
        ' On a 1920x1080 screen DRM_W = Int(Min(576, 360)) = 360, so DrmPlaceX = (1920 - 1080) / 2
        ' = 420 and DrmPlaceY = (1080 - (360 + 180)) / 2 = 270; the floating results of / are
        ' rounded on assignment to Integer.
        DrmSizeValue = DRM_W
        DrmPlaceX = (GAM_W - 3 * DRM_W) / 2
        DrmPlaceY = (GAM_H - (DRM_H + DRM_H / 2)) / 2

        KanSet1() : KanSet2() : KanSet3() : KanSet4() : KanSet5() : KanSet6() : KanSet7() : KanSet8()
        KanSet9() : KanSetA() : KanSetB() : KanSetC() : KanSetD() : KanSetF() : KanSetG() : KanSetH()
        初回登録 = False
        ' Runs after 初回登録 is cleared, so the next KanriRead finds the first-run request off.
        KanriWrite()
    End Sub

    '----------------------------------------------------------------
    ' 本数データ KAKURND1.REC, in the layout of Sltmain's RndRelWrite_MAIN.
    '----------------------------------------------------------------
    Public Sub RndSetRead()
        ' There is no existence check here as in KanriRead, so a missing KAKURND1.REC makes
        ' FileOpen throw to the caller; Ata_hyo and S_rnd1 catch it in their Load handlers.
        Dim FLNO As Integer = FreeFile()
        FileOpen(FLNO, KanriPath("KAKURND1.REC"), OpenMode.Input)
        Try
            ' The layout is 16 triples of count, wins and base odds, then the six totals, 54
            ' fields in all, in the same order as RndSetWrite.
            For XX As Integer = 0 To 15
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
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the 54 values goes on its own line, in the order RndSetRead takes them back.
    ''' </summary>
    Public Sub RndSetWrite()
        Dim FLNO As Integer = FreeFile()
        FileOpen(FLNO, KanriPath("KAKURND1.REC"), OpenMode.Output)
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
    End Sub

    ''' <summary>
    ''' Factory prize table: eight tiers, 1000 draws, the losses the rest.
    ''' </summary>
    Public Sub RndSetInit()
        ' Only sets the globals; nothing is written here. The counts add up to 649, so KAK_OUT1 =
        ' 1000 - 649 = 351 losses and KAK_OUT3 = 351 / 1000 = 0.351, while tier 0 gets KAK_P1 = 1
        ' / 1000 = 0.001.
        Dim Hon() As Long = {1, 3, 5, 20, 100, 300, 20, 200}
        Dim XX As Integer
        Drm_suu = 8
        ZENSUU = 1000
        KAK_OUT1 = ZENSUU
        For XX = 0 To 15
            ' Tiers past the eight in Hon get a count of 0, so they add nothing to the prizes and
            ' take nothing from the losses.
            If XX < Hon.Length Then HONSUU(XX) = Hon(XX) Else HONSUU(XX) = 0
            ATASUU(XX) = 0
            KAK_P1(XX) = HONSUU(XX) / ZENSUU
            KAK_OUT1 = KAK_OUT1 - HONSUU(XX)
        Next XX
        KAK_OUT2 = 0
        KAK_OUT3 = KAK_OUT1 / ZENSUU
        残本数 = ZENSUU
        SpKakType = 0
    End Sub

    '===<< a new game, for the drawing, 新規ゲーム and 本数設定 >>===

    Public Sub RndDataInit()
        ' The prize counts (HONSUU), the total (ZENSUU) and the loss count (KAK_OUT1) are kept;
        ' only what was drawn against them is reset.
        Dim n As Integer
        Dim kk As Integer

        '===<< 書き込み数初期化　>>===
        For kk = 0 To 15
            ATASUU(kk) = 0
            ' With ZENSUU at 0 the old odds are kept: floating division would give NaN or infinity
            ' here rather than raise an error.
            If ZENSUU >= 1 Then
                KAK_P1(kk) = HONSUU(kk) / ZENSUU
            End If
        Next kk
        KAK_OUT2 = 0
        If ZENSUU >= 1 Then
            KAK_OUT3 = KAK_OUT1 / ZENSUU
        End If
        残本数 = ZENSUU
        ' KAKURND1.REC is saved with the cleared wins before the special odds are reset, and those
        ' are saved to KAKURND2.REC further on.
        RndSetWrite()

        '===<< 確率初期化　>>===
        For n = 0 To 15
            ' These resets give the same values as UsrRndInit; here they are also saved by
            ' UsrRndWrite below.
            KAK_P2(n) = 0
            KAK_P3(n) = 0
            KAK_P4(n) = 0
            KAK_P5(n) = 0
            KAK_P6(n) = 0
            ATA_P3(n) = 0
            ATA_P4(n) = 0
            ATA_P5(n) = 0
            ATA_P6(n) = 0
        Next n

        '===<< ユーザー設定項目の初期化　>>===
        KakDft1 = 0
        KakDft2 = 0
        KakDft3 = 0
        KakDft4 = 0
        KakDft5 = 0
        KaKuse1 = False
        KaKuse2 = False
        KaKuse3 = False
        KaKuse4 = False
        KaKuse5 = False
        STime1 = "00:00:00"
        ETime1 = "00:00:00"
        STime2 = "00:00:00"
        ETime2 = "00:00:00"
        STHon1 = 0
        ETHon1 = 0
        STHon2 = 0
        ETHon2 = 0

        UsrRndWrite()       'ﾕｰｻﾞ設定ﾌｧｲﾙ更新

        ' LogClr also deletes the user file (UsrFlName), so a new game starts without either
        ' file's old contents.
        LogClr()            'ログファイルをクリアする
    End Sub


    Public Sub LogClr()   'ログファイルをクリアする

        ' Empties the log by opening it for output, which truncates it or creates it when missing,
        ' and closing it again. Any error here, such as a bad path or a locked file, ends in one
        ' message box and is not raised to the caller.
        On Error GoTo ErrorClrLog
        Dim FLNO As Integer

        '----- 一旦クローズする -----
        FLNO = FreeFile()
        FileClose(FLNO)
        '----- 出力モードで開く -----
        FileOpen(FLNO, LogFlName, OpenMode.Output)
        '----- クローズする -----
        FileClose(FLNO)

        ' A user file that does not exist is not an error for File.Delete.
        System.IO.File.Delete(UsrFlName)
        Exit Sub

ErrorClrLog:               'エラー処理
        ' Releases the file number in case the failure came after FileOpen.
        FileClose(FLNO)       'クローズする
        MsgBox("ﾛｸﾞのｸﾘｱができません！", vbExclamation Or vbOKOnly, "log clear")
    End Sub

    '----------------------------------------------------------------
    ' 確率調整データ KAKURND2.REC
    '----------------------------------------------------------------
    Public Sub UsrRndRead()
        ' The layout is 16 groups of five odds and four counts, then five flags, five defaults,
        ' four times and four counts, in the order UsrRndWrite uses.
        Dim FLNO As Integer = FreeFile()
        FileOpen(FLNO, KanriPath("KAKURND2.REC"), OpenMode.Input)
        Try
            For XX As Integer = 0 To 15
                ' Input takes fields one at a time whether they are split by commas or by line
                ' ends, so it reads the several values per line that UsrRndWrite puts there.
                Input(FLNO, KAK_P2(XX)) : Input(FLNO, KAK_P3(XX)) : Input(FLNO, KAK_P4(XX))
                Input(FLNO, KAK_P5(XX)) : Input(FLNO, KAK_P6(XX))
                Input(FLNO, ATA_P3(XX)) : Input(FLNO, ATA_P4(XX)) : Input(FLNO, ATA_P5(XX)) : Input(FLNO, ATA_P6(XX))
            Next XX
            Input(FLNO, KaKuse1) : Input(FLNO, KaKuse2) : Input(FLNO, KaKuse3) : Input(FLNO, KaKuse4) : Input(FLNO, KaKuse5)
            Input(FLNO, KakDft1) : Input(FLNO, KakDft2) : Input(FLNO, KakDft3) : Input(FLNO, KakDft4) : Input(FLNO, KakDft5)
            Input(FLNO, STime1) : Input(FLNO, ETime1) : Input(FLNO, STime2) : Input(FLNO, ETime2)
            Input(FLNO, STHon1) : Input(FLNO, ETHon1) : Input(FLNO, STHon2) : Input(FLNO, ETHon2)
        Finally
            FileClose(FLNO)
        End Try
    End Sub

    ''' <summary>
    ''' WriteLine with several arguments separates them with commas on one line; strings such as the
    ''' times are quoted, and Booleans are written as #TRUE# or #FALSE#.
    ''' </summary>
    Public Sub UsrRndWrite()
        Dim FLNO As Integer = FreeFile()
        FileOpen(FLNO, KanriPath("KAKURND2.REC"), OpenMode.Output)
        For XX As Integer = 0 To 15
            WriteLine(FLNO, KAK_P2(XX), KAK_P3(XX), KAK_P4(XX), KAK_P5(XX), KAK_P6(XX))
            WriteLine(FLNO, ATA_P3(XX), ATA_P4(XX), ATA_P5(XX), ATA_P6(XX))
        Next XX
        WriteLine(FLNO, KaKuse1, KaKuse2, KaKuse3, KaKuse4, KaKuse5)
        WriteLine(FLNO, KakDft1, KakDft2, KakDft3, KakDft4, KakDft5)
        WriteLine(FLNO, STime1, ETime1, STime2, ETime2)
        WriteLine(FLNO, STHon1, ETHon1, STHon2, ETHon2)
        FileClose(FLNO)
    End Sub

    ''' <summary>
    ''' Resets the same values as the second part of RndDataInit, but writes no file and leaves the
    ''' counts and the log alone.
    ''' </summary>
    Public Sub UsrRndInit()
        For XX As Integer = 0 To 15
            KAK_P2(XX) = 0 : KAK_P3(XX) = 0 : KAK_P4(XX) = 0 : KAK_P5(XX) = 0 : KAK_P6(XX) = 0
            ATA_P3(XX) = 0 : ATA_P4(XX) = 0 : ATA_P5(XX) = 0 : ATA_P6(XX) = 0
        Next XX
        KaKuse1 = False : KaKuse2 = False : KaKuse3 = False : KaKuse4 = False : KaKuse5 = False
        KakDft1 = 0 : KakDft2 = 0 : KakDft3 = 0 : KakDft4 = 0 : KakDft5 = 0
        STime1 = "00:00:00" : ETime1 = "00:00:00" : STime2 = "00:00:00" : ETime2 = "00:00:00"
        STHon1 = 0 : ETHon1 = 0 : STHon2 = 0 : ETHon2 = 0
    End Sub

    '----------------------------------------------------------------
    ' 画面: the screen size, and the drum cell that fits it when DrmSizeA.
    '----------------------------------------------------------------
    Public Sub GamenHWChek()
        ' The primary screen's full bounds in pixels, taskbar included.
        GAM_W = Screen.PrimaryScreen.Bounds.Width
        GAM_H = Screen.PrimaryScreen.Bounds.Height
        ' When DrmSizeA is False the drum cell is left as it was, and the caller sets it from
        ' DrmSizeValue, as S_rnd3 does.
        If DrmSizeA = True Then
            ' Three drums take at most 90% of the width, 1.5 drums at most half the height.
            DRM_W = Int(Math.Min(0.9 * GAM_W / 3, GAM_H / 3))
            DRM_H = DRM_W
        End If
    End Sub

    ''' <summary>
    ''' Waits the given milliseconds while the window keeps handling its events.
    ''' </summary>
    Public Function TMwaitMM(ByVal ms As Long) As Long
        ' DoEvents lets the window repaint and run its click and key handlers during the wait, so
        ' those handlers can run before this returns; Sleep(1) keeps the loop from using a whole
        ' core. The result is always 0.
        Dim Fin As Long = timeGetTime() + ms
        Do While timeGetTime() < Fin
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
        Return 0
    End Function

    ''' <summary>
    ''' Milliseconds since the system started.
    ''' </summary>
    Public Function timeGetTime() As Long
        ' TickCount turns negative after about 24.9 days of uptime; masking with Integer.MaxValue
        ' clears the sign bit, so the value stays zero or positive.
        Return Environment.TickCount And Integer.MaxValue
    End Function

    ''' <summary>
    ''' Shows (True) or hides the mouse cursor and returns the display counter, as Win32's ShowCursor.
    ''' </summary>
    Public Function ShowCursor(ByVal bShow As Boolean) As Integer
        ' Cursor.Show and Cursor.Hide are called on every request; the count returned comes only
        ' from CursorCount.
        If bShow Then
            CursorCount += 1
            Cursor.Show()
        Else
            CursorCount -= 1
            Cursor.Hide()
        End If
        Return CursorCount
    End Function

End Module

''' <summary>
''' One record of the drawing log (LogFlName): kind, result, the three drums, date and time, reach.
''' </summary>
Public Structure RTDATA
    ''' <summary>
    ''' VBFixedString makes the VB file functions (FilePut, FileGet) handle each field at exactly
    ''' its length, 32 characters per record here. DR6's 17 fit "yy/MM/dd hh:mm:ss": 8 for the date,
    ''' 1 space and 8 for the time.
    ''' </summary>
    <VBFixedString(1)> Public DRX1 As String    ' "1"
    <VBFixedString(3)> Public DR1 As String     ' NOR, Xnn, Mnn
    <VBFixedString(2)> Public DR2 As String     ' 賞 1-16, 99
    <VBFixedString(2)> Public DR3 As String
    <VBFixedString(2)> Public DR4 As String
    <VBFixedString(2)> Public DR5 As String
    <VBFixedString(17)> Public DR6 As String    ' yy/MM/dd hh:mm:ss
    <VBFixedString(1)> Public DR7 As String     ' R
    <VBFixedString(2)> Public DR8 As String     ' StopPT
End Structure

''' <summary>
''' The record of the external schedule file (OutFlName) that another program fills.
''' </summary>
Public Structure OTDATA
    ''' <summary>
    ''' The fixed lengths add up to 35 characters per record; DOR6 and DOR7 are 8 each for the date
    ''' and the time.
    ''' </summary>
    <VBFixedString(1)> Public DOR1 As String    ' 稼働
    <VBFixedString(2)> Public DOR2 As String    ' 番号
    <VBFixedString(2)> Public DOR3 As String
    <VBFixedString(2)> Public DOR4 As String
    <VBFixedString(2)> Public DOR5 As String
    <VBFixedString(8)> Public DOR6 As String    ' yy/MM/dd
    <VBFixedString(8)> Public DOR7 As String    ' HH:mm:ss
    <VBFixedString(1)> Public DOR8 As String
    <VBFixedString(2)> Public DOR9 As String
    <VBFixedString(6)> Public DORA As String
    <VBFixedString(1)> Public DORB As String
End Structure
