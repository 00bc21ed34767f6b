' Handles keyboard and mouse input for the drum drawing screen, and sets the screen up when it
' loads. On load, the handler reads every settings group, checks the drum image files and lays out
' the heading, buttons and drum area through GAMEN_SET_MAIN. It then forces some settings off for
' display mode or outside start. While DRMACT is False, Enter or a left click starts the drums,
' either directly through DRM_Start or by setting MkuKey when StopHow is 2. StartLockReady gates
' that start, and the multi-run counter MltGoSuu can be stepped through LBSTOCKHYO. While DRMACT
' is True, repeated stop inputs advance DRMSTP, then DRMSTP2, then DRMSTP3, and Escape can set
' FcEnd.
Option Explicit On

Imports System.Runtime.InteropServices

Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs before any focused control sees the key, because the load sets KeyPreview. Keys are
    ''' split by DRMACT: the first branch is for the idle screen and the Else branch is for running
    ''' drums.
    ''' </summary>
    Private Sub Sltmain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ret As Long
        If DRMACT = False Then
            ' With CtsMode on, 1 to 9 and 0 set NiniAtari directly, and A to G set it to 10 to 16.
            ' Any other key leaves NiniAtari as it was but still redraws the label.
            If A_main.CtsMode >= 1 Then
                Select Case e.KeyCode
                    Case Keys.D1, Keys.NumPad1
                        NiniAtari = 1
                    Case Keys.D2, Keys.NumPad2
                        NiniAtari = 2
                    Case Keys.D3, Keys.NumPad3
                        NiniAtari = 3
                    Case Keys.D4, Keys.NumPad4
                        NiniAtari = 4
                    Case Keys.D5, Keys.NumPad5
                        NiniAtari = 5
                    Case Keys.D6, Keys.NumPad6
                        NiniAtari = 6
                    Case Keys.D7, Keys.NumPad7
                        NiniAtari = 7
                    Case Keys.D8, Keys.NumPad8
                        NiniAtari = 8
                    Case Keys.D9, Keys.NumPad9
                        NiniAtari = 9
                    Case Keys.D0, Keys.NumPad0
                        NiniAtari = 0
                    Case Keys.A
                        NiniAtari = 10
                    Case Keys.B
                        NiniAtari = 11
                    Case Keys.C
                        NiniAtari = 12
                    Case Keys.D
                        NiniAtari = 13
                    Case Keys.E
                        NiniAtari = 14
                    Case Keys.F
                        NiniAtari = 15
                    Case Keys.G
                        NiniAtari = 16
                End Select
                ' Str gives a leading space for positive numbers, which Trim removes, so 5 shows
                ' as [5]. A value of 0 shows [*].
                If NiniAtari >= 1 Then
                    LBCTS.Text = "[" & Trim(Str(NiniAtari)) & "]"
                Else
                    LBCTS.Text = "[*]"
                End If
            End If

            ' When outside start mode 1 is set and OutReady is still False, the whole start block
            ' is skipped. Outside start mode 0 also skips it. In both cases only the keys from
            ' BlockK on act.
            If A_main.OutOpx And A_main.OutStartSyu = 1 And OutReady = False Then
            Else
                If A_main.OutOpx And A_main.OutStartSyu = 0 Then
                    GoTo BlockK
                End If

                ' With a start lock, Down arms the start and shows GoCur, and Up disarms it and
                ' shows WaitCur. Until the start is armed, Enter cannot start a draw.
                If e.KeyCode = Keys.Down And A_main.StartLock >= 1 Then
                    StartLockReady = True
                    Me.Cursor = GoCur
                    Exit Sub
                End If

                If e.KeyCode = Keys.Up And A_main.StartLock >= 1 Then
                    StartLockReady = False
                    Me.Cursor = WaitCur
                    Exit Sub
                End If

                If StartLockReady = False And A_main.StartLock >= 1 Then
                    GoTo BlockK
                End If

                If e.KeyCode = Keys.Return And DRMACT = False Then
                    ' In StopHow 2 the key only sets MkuKey to 1 and does not call DRM_Start
                    ' itself.
                    If A_main.StopHow = 2 Then
                        MkuKey = 1
                    Else
                        DRM_Start()
                    End If
                    Exit Sub
                End If
            End If
BlockK:

            If e.KeyCode = Keys.Escape Then
                Close()
                Exit Sub
            End If

            ' The Space status view is only offered on the normal screen, not in display mode. In
            ' StopHow 2 it sets MkuKey to 3 instead of opening Ata_hyo.
            If e.KeyCode = Keys.Space And A_main.本数表示 And A_main.DisPlayMode = 0 Then
                If A_main.StopHow = 2 Then
                    MkuKey = 3
                Else
                    SndCnt = 1
                    Ata_hyo.ShowDialog()
                End If
            End If

            ' Backspace and Right only act when the multi-run feature is on.
            If A_main.MltUse = 0 Then Exit Sub

            ' Resets the run counter to 1. BOT2 is shown only for MltStartSet 3, and BOT1 is shown
            ' again if BackBtHyo asks for it.
            If e.KeyCode = Keys.Back Then
                A_main.MltGoSuu = 1
                If A_main.MltStartSet = 3 Then BOT2.Visible = True Else BOT2.Visible = False
                If A_main.BackBtHyo = True Then BOT1.Visible = True
                BOTHYO("スタート")
                Exit Sub
            End If

            If e.KeyCode = Keys.Right Then
                ' Cycles the counter from 1 to MltMax and back again. With MltMax 3, it goes 1, 2,
                ' 3, 1.
                If A_main.MltGoSuu < A_main.MltMax Then
                    A_main.MltGoSuu = A_main.MltGoSuu + 1
                Else
                    A_main.MltGoSuu = 1
                End If
                ret = LBSTOCKHYO(A_main.MltGoSuu)
            End If
        Else
            'Enterキーでストップ
            If e.KeyCode = Keys.Return And DRMSTP = True And DRMSTP2 = True And BotNow = A_main.ストップ文字 Then
                DRMSTP3 = True
            End If
            If e.KeyCode = Keys.Return And DRMSTP = True And BotNow = A_main.ストップ文字 Then
                DRMSTP2 = True
            End If
            If e.KeyCode = Keys.Return And BotNow = A_main.ストップ文字 Then
                DRMSTP = True
            End If

            If e.KeyCode = Keys.Escape Then
                ret = MsgBox("強制終了しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "確認")
                If ret = MsgBoxResult.Yes Then
                    FcEnd = True
                    ' DRM_Start closes the screen once the drums' loops have seen FcEnd: closed here,
                    ' inside their message loop, Mono never ends the menu's wait for the screen.
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds AllControl_MouseDown to every descendant of ctrl by recursion, but not to ctrl itself.
    ''' It is called once from the load; a second call would attach the handler twice.
    ''' </summary>
    Private Sub SetAll_MouseDown(ByVal ctrl As Control)
        If ctrl.HasChildren Then
            For Each childCtrl As Control In ctrl.Controls
                SetAll_MouseDown(childCtrl)
                AddHandler childCtrl.MouseDown, New MouseEventHandler(AddressOf AllControl_MouseDown)
            Next
        End If
    End Sub
    Public Sub AllControl_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal And f IsNot Me) Then Exit Sub ' a modal screen over the drawing takes its clicks
        Dim wkname As String = CType(sender, Control).Name
        ' Only the three drum pictures, BOT1, LB1 and BOT2 act on a click. Any other control
        ' returns here.
        Select Case wkname
            Case "Drmg0", "Drmg1", "Drmg2"
            Case "BOT1", "LB1"
            Case "BOT2"
            Case Else
                Return
        End Select

        'スロットでスタートボタンが押された
        If A_main.OutOpx And A_main.OutStartSyu = 1 And OutReady = False Then
        Else
            If A_main.OutOpx And A_main.OutStartSyu = 0 Then
                GoTo BlockA
            End If

            ' StartLock 1 toggles the start lock with the right button, and StartLock 2 with the
            ' middle button. Each toggle swaps the cursor between GoCur and WaitCur and ends the
            ' handler.
            If e.Button = Windows.Forms.MouseButtons.Right And A_main.StartLock = 1 And StartLockReady = False Then
                StartLockReady = True
                Me.Cursor = GoCur
                Exit Sub
            End If

            If e.Button = Windows.Forms.MouseButtons.Right And A_main.StartLock = 1 And StartLockReady = True Then
                StartLockReady = False
                Me.Cursor = WaitCur
                Exit Sub
            End If

            If e.Button = Windows.Forms.MouseButtons.Middle And A_main.StartLock = 2 And StartLockReady = False Then
                StartLockReady = True
                Me.Cursor = GoCur
                Exit Sub
            End If

            If e.Button = Windows.Forms.MouseButtons.Middle And A_main.StartLock = 2 And StartLockReady = True Then
                StartLockReady = False
                Me.Cursor = WaitCur
                Exit Sub
            End If

            ' A start lock that is not armed ends the handler here, so no click below this line is
            ' seen.
            If StartLockReady = False And A_main.StartLock >= 1 Then
                Exit Sub
            End If

            If e.Button = Windows.Forms.MouseButtons.Left And DRMACT = False Then
                If A_main.StopHow = 2 Then
                    MkuKey = 1
                Else
                    DRM_Start()
                End If
                Exit Sub
            End If
        End If
BlockA:

        '左クリックストップ
        If e.Button = Windows.Forms.MouseButtons.Left And DRMSTP = True And DRMSTP2 = True And BotNow = A_main.ストップ文字 Then
            DRMSTP3 = True
        End If
        If e.Button = Windows.Forms.MouseButtons.Left And DRMSTP = True And BotNow = A_main.ストップ文字 Then
            DRMSTP2 = True
        End If

        If e.Button = Windows.Forms.MouseButtons.Left And DRMACT = True And BotNow = A_main.ストップ文字 Then
            DRMSTP = True
        End If

        ' The steps below are for the idle screen only, and for the normal mode only, not display
        ' mode.
        If DRMACT = True Then Exit Sub

        If A_main.DisPlayMode >= 1 Then Exit Sub

        '  右クリック＋SHIFTキーで当たり表ON
        If e.Button = Windows.Forms.MouseButtons.Right And A_main.本数表示 And A_main.MltGoSuu = 1 Then
            If My.Computer.Keyboard.ShiftKeyDown Then
                Ata_hyo.ShowDialog()
                Exit Sub
            End If
        End If


        If A_main.MltUse = 0 Then Exit Sub

        ' MltKey chooses the counter button: 0 uses the right button and 1 uses the middle button.
        ' Alt with that button resets the counter to 1. The button alone steps it the same way the
        ' Right arrow does.
        If A_main.MltKey = 0 Then
            '右クリック＋ALTキーでスタート本数スタートとする
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If My.Computer.Keyboard.AltKeyDown = True Then
                    A_main.MltGoSuu = 1
                    If A_main.MltStartSet = 3 Then BOT2.Visible = True Else BOT2.Visible = False
                    If A_main.BackBtHyo = True Then BOT1.Visible = True
                    BOTHYO("スタート")
                    Exit Sub
                End If
            End If
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If A_main.MltGoSuu < A_main.MltMax Then
                    A_main.MltGoSuu = A_main.MltGoSuu + 1
                Else
                    A_main.MltGoSuu = 1
                End If
                LBSTOCKHYO(A_main.MltGoSuu)
            End If
        End If
        If A_main.MltKey = 1 Then
            '中クリック＋ALTキーでスタート本数スタートとする
            If e.Button = Windows.Forms.MouseButtons.Middle Then
                If My.Computer.Keyboard.AltKeyDown = True Then
                    A_main.MltGoSuu = 1
                    If A_main.MltStartSet = 3 Then BOT2.Visible = True Else BOT2.Visible = False
                    If A_main.BackBtHyo = True Then BOT1.Visible = True
                    BOTHYO("スタート")
                    Exit Sub
                End If
            End If
            If e.Button = Windows.Forms.MouseButtons.Middle Then
                If A_main.MltGoSuu < A_main.MltMax Then
                    A_main.MltGoSuu = A_main.MltGoSuu + 1
                Else
                    A_main.MltGoSuu = 1
                End If
                LBSTOCKHYO(A_main.MltGoSuu)
            End If
        End If
    End Sub

    Private Sub Sltmain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown handler see keys before any control that has focus.
        Me.KeyPreview = True
        PtFlg = 0
        SetAll_MouseDown(Me)
        Me.DoubleBuffered = True

        Dim PicName As String
        Dim I As Integer
        A_main.ShowCursor(True)
        A_main.ShowCursor(False)
        If A_main.マウス使用 = False Then
            A_main.ShowCursor(False)
        End If
        Try
            ' Fills DRMG with Drmg0 to Drmg2 by looking them up by name.
            For I = 0 To 2
                PicName = "Drmg" & CStr(I)
                DRMG(I) = CType(Me.Controls(PicName), PictureBox)
            Next I

            For I = 0 To 2
                AddHandler DRMG(I).MouseClick, AddressOf DRMG_MouseClick
            Next I

            ' Making PicBack the parent places the drums relative to PicBack and draws them over
            ' it.
            Drmg0.Parent = PicBack
            Drmg1.Parent = PicBack
            Drmg2.Parent = PicBack

            FcEnd = False
            HonEnd = False

            A_main.MltGoSuu = 1

            ' Runtime state is reset first, then every settings group and the random data are
            ' read. The layout below relies on these values.
            Data_Init()
            A_main.KanriRead()
            A_kankyou.KanRead1()
            A_kankyou.KanRead2()
            A_kankyou.KanRead3()
            A_kankyou.KanRead4()
            A_kankyou.KanRead5()
            A_kankyou.KanRead6()
            A_kankyou.KanRead7()
            A_kankyou.KanRead8()
            A_kankyou.KanRead9()
            A_kankyou.KanReadA()
            A_kankyou.KanReadB()
            A_kankyou.KanReadD()
            A_kankyou.KanReadF()
            A_kankyou.KanReadG()
            A_kankyou.KanReadH()
            A_main.RndSetRead()   'ランダムデータ
            A_main.UsrRndRead()   'ユーザーランダムデータ

            ' Without automatic drum size, each drum is a square of side DrmSizeValue.
            If A_main.DrmSizeA = False Then
                A_main.DRM_W = A_main.DrmSizeValue
                A_main.DRM_H = A_main.DrmSizeValue
            End If
            Dim W_L As Long
            ' FileLen throws if drmwork.bmp is not there. The Catch then shows the message, and
            ' the rest of the setup is skipped.
            W_L = FileLen(My.Application.Info.DirectoryPath & "\drmwork.bmp")
            If A_main.DrmUse3 Then
                ' Dir$ returns the bare file name when the file exists. A missing file only sets
                ' FcEnd, and loading goes on with drmwork.bmp on every drum (GamenSet_BOX).
                If Dir$(My.Application.Info.DirectoryPath & "\drmwork2.bmp") <> "drmwork2.bmp" Then
                    MsgBox("ドラム中の画像がセットされていません！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If
                If Dir$(My.Application.Info.DirectoryPath & "\drmwork3.bmp") <> "drmwork3.bmp" Then
                    MsgBox("ドラム右の画像がセットされていません！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If
                ' Each extra drum image that is there must match drmwork.bmp in byte size.
                If Dir$(My.Application.Info.DirectoryPath & "\drmwork2.bmp") = "drmwork2.bmp" AndAlso FileLen(My.Application.Info.DirectoryPath & "\drmwork2.bmp") <> W_L Then
                    MsgBox("ドラム中の画像が不正です！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If
                If Dir$(My.Application.Info.DirectoryPath & "\drmwork3.bmp") = "drmwork3.bmp" AndAlso FileLen(My.Application.Info.DirectoryPath & "\drmwork3.bmp") <> W_L Then
                    MsgBox("ドラム右の画像が不正です！", MsgBoxStyle.Critical)
                    FcEnd = True
                End If
            End If

            ' End stops the whole process at once, without closing forms or running later code.
            If A_main.残本数 <= 0 Then
                MsgBox("残り本数がありません。" & vbCrLf & "データをクリアしてください！" & vbCrLf & "ソフトを終了します。", MsgBoxStyle.Exclamation)
                End     'ALL END HERE!!
            End If

            ' The layout comes before ImgSetInit and the timer setup.
            GAMEN_SET_MAIN()
            GamenSet_BOX()
            TEST_cnt = 0
            ImgSetInit()

            ' Display mode runs on DispTmr and switches off outside start, the extra screen,
            ' multi-run, start lock and the stop mode. Because OutOpx is set False here, OutTmr
            ' below is never enabled in display mode.
            If A_main.DisPlayMode >= 1 Then ' DISPLAY TIMER
                MsgBox("ディスプレイモードで実行します！" & vbCrLf & "(自動スロット)", MsgBoxStyle.Information)
                DispTmr.Enabled = True
                A_main.OutOpx = False
                A_main.TkGamUse = False     'NOT USE
                A_main.MltUse = 0       'NOT USE
                A_main.StartLock = 0
                A_main.StopHow = 0
            Else
                DispTmr.Enabled = False     'TIMER OFF
            End If

            OutReady = False
            ' Outside start turns off multi-run, start lock and the stop mode, and OutTmr takes
            ' over the start.
            If A_main.OutOpx = True Then
                A_main.MltUse = 0       'NOT USE
                A_main.StartLock = 0
                A_main.StopHow = 0
                OutTmr.Enabled = True

            End If

            If A_main.TkGamUse = True Then
                WaitTmr.Enabled = True
            End If
            StartLockReady = False

            MkuActive = False
            ' StopHow 2 draws the indicator with MaikuGRFHYO, starts SndTmr and marks MkuActive.
            ' MkuKey is cleared so that no earlier key request is pending.
            If A_main.StopHow = 2 Then
                MaikuGRFHYO(1)
                SndTmr.Enabled = True
                MkuActive = True
            End If
            MkuKey = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the drums into the ready state with no offsets, and clears the hit count and AtaMlt
    ''' entries 0 to 50, which is 51 slots.
    ''' </summary>
    Private Sub Data_Init()

        DRMACT = False
        DRMSTR = 0      ' DRM READY
        REACH_STP = False
        回転時間 = 0
        NTopAdd1 = 0    ' TOP
        NTopAdd2 = 0    ' TOP
        NTopAdd3 = 0    ' TOP
        A_main.MltAtaSuu = 0
        Dim I As Integer
        For I = 0 To 50
            A_main.AtaMlt(I) = 0    '２倍モード１の処理の時の当たり数
        Next I

    End Sub
    Private Sub DRMG_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim Index As Integer = A_uty.CtrlArr.GetIndex(sender, Me.DRMG)

    End Sub

    ''' <summary>
    ''' Sizes the form to the full GAM_W by GAM_H screen at the top-left corner. It then positions
    ''' the drum area, heading, buttons, frame and hint labels from the settings.
    ''' </summary>
    Private Sub GAMEN_SET_MAIN()
        A_main.GamenHWChek()
        Me.Height = A_main.GAM_H
        Me.Width = A_main.GAM_W
        Me.Top = 0
        Me.Left = 0
        Dim WKKAKU As Double
        ' WKKAKU is height over width. A 1920 by 1080 screen gives 0.5625.
        WKKAKU = A_main.GAM_H / A_main.GAM_W
        ' The drum area is three drums wide plus 1 and one and a half drums high. With 200 by 200
        ' drums it is 601 by 300.
        PicBack.Width = 3 * A_main.DRM_W + 1
        PicBack.Height = A_main.DRM_H + A_main.DRM_H / 2
        Dim DRM_HameTop As Single
        DRM_HameTop = (A_main.GAM_H - PicBack.Height) / 2

        ' Without automatic placement, PicBack is placed again further down, where the final
        ' values are Left from DrmPlaceX and Top from DrmPlaceY.
        If A_main.DrmPlaceA = False Then
            PicBack.Top = A_main.DrmPlaceX
            PicBack.Left = A_main.DrmPlaceY
        Else
            PicBack.Top = DRM_HameTop
            PicBack.Left = (A_main.GAM_W - 3 * A_main.DRM_W) / 2
        End If

        Dim s As Integer
        Dim LBFON As Single
        ' Font size is 0.07 of the height when WKKAKU is below 0.7, about 0.078 from 0.7 to below
        ' 0.775, and 0.0875 at 0.775 or more. For 1920 by 1080 it is 75.6.
        If WKKAKU < 0.7 Then
            LBFON = 7 * (A_main.GAM_H / 10) / 10
            s = Int(WKKAKU / 0.75 * (30 * A_main.GAM_W / 32) / 3)
        Else
            s = Int((30 * A_main.GAM_W / 32) / 3)

        End If

        If 0.7 <= WKKAKU And WKKAKU < 0.775 Then
            LBFON = 7 * (A_main.GAM_H / 9) / 10
        End If
        If 0.775 <= WKKAKU Then
            LBFON = 7 * (A_main.GAM_H / 8) / 10
        End If

        Dim WK0 As Integer
        ' WK0 is the band above a block one and a half times s high. For 1920 by 1080, s is
        ' Int(0.75 times 1800 divided by 3), which is 450, and WK0 is (1080 minus 675) divided by
        ' 2, giving 202.
        WK0 = (A_main.GAM_H - (s + s / 2)) / 2
        LB1.Font = New Font(A_main.見出FONT, LBFON, LB1.Font.Style)
        ' Bold and italic are each added to the current style, so both can apply together.
        If A_main.見出BOLD = True Then
            LB1.Font = New Font(A_main.見出FONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Bold)
        Else
        End If
        If A_main.見出ITALIC = True Then
            LB1.Font = New Font(A_main.見出FONT, LB1.Font.Size, LB1.Font.Style Or FontStyle.Italic)
        Else
        End If
        LB1.ForeColor = ColorTranslator.FromWin32(A_main.見出文字色)
        LB1.BackColor = ColorTranslator.FromWin32(A_main.見出背景色)
        ' AutoSize measures the label's height for this font and text. That height is then fixed,
        ' and the label spans 22/24 of the width from a 1/24 margin.
        LB1.AutoSize = True
        LB1.Text = A_main.見出文字
        Dim WK As Integer
        WK = LB1.Height
        LB1.AutoSize = False
        Dim WKX As Single
        ' Centres the heading vertically inside the WK0 band.
        WKX = (WK0 - WK) / 2
        LB1.Top = WKX
        LB1.Left = A_main.GAM_W / 24
        LB1.Width = 22 * A_main.GAM_W / 24
        LB1.Height = WK
        Dim WKZ As Single
        ' BOT1 mirrors the heading at the bottom, so the gap below BOT1 equals the gap above LB1.
        WKZ = A_main.GAM_H - LB1.Top - LB1.Height
        BOT1.Top = WKZ
        BOT1.Left = LB1.Left
        BOT1.Width = LB1.Width
        BOT1.Height = LB1.Height
        BOT1.Font = New Font(A_main.SBFONT, LBFON, BOT1.Font.Style)
        If A_main.SBBOLD Then
            BOT1.Font = New Font(A_main.SBFONT, LBFON, BOT1.Font.Style Or FontStyle.Bold)
        Else
        End If
        If A_main.SBITALIC Then
            BOT1.Font = New Font(A_main.SBFONT, LBFON, BOT1.Font.Style Or FontStyle.Italic)
        Else
        End If
        BOT1.ForeColor = ColorTranslator.FromWin32(A_main.スタート文字色)
        BOT1.BackColor = ColorTranslator.FromWin32(A_main.スタート背景色)

        BOT2.Top = WKZ
        BOT2.Left = LB1.Left
        BOT2.Width = LB1.Width
        BOT2.Height = LB1.Height
        ' BOT2 takes BOT1's style, so BOT1's bold and italic carry over.
        BOT2.Font = New Font(A_main.MltStartFONT, LBFON, BOT1.Font.Style)
        ' MltItch 1 puts BOT2 at the bottom left, 2 at the top right and 3 at the bottom right,
        ' with the right edge aligned to LB1's. Any other value gives a fixed size at the bottom
        ' left.
        Select Case A_main.MltItch
            Case 1
                BOT2.AutoSize = True
                BOT2.Top = WKZ
                BOT2.Left = LB1.Left
            Case 2
                BOT2.AutoSize = True
                BOT2.Top = WKX
                BOT2.Left = LB1.Left + LB1.Width - BOT2.Width
            Case 3
                BOT2.AutoSize = True
                BOT2.Top = WKZ
                BOT2.Left = LB1.Left + LB1.Width - BOT2.Width
            Case Else
                BOT2.AutoSize = False
                BOT2.Top = WKZ
                BOT2.Left = LB1.Left
        End Select
        If A_main.MltStartSet = 3 Then
            BOT2.Visible = True
            LBSTOCKHYO(1)
        Else
            BOT2.Visible = False
        End If
        If A_main.ストップ使用 = True Then
            BOT1.Visible = True
        Else
            BOT1.Visible = False
        End If

        If A_main.DrmPlaceA = False Then
            PicBack.Left = A_main.DrmPlaceX
            PicBack.Top = A_main.DrmPlaceY
        End If

        Dim WakuHan As Integer
        ' Rounds WakuW down to an even number: 5 becomes 4, with a half of 2. The frame then
        ' starts half a width outside PicBack and is one full width larger, so it sits centred on
        ' PicBack's edge.
        WakuHan = Int(A_main.WakuW / 2)
        A_main.WakuW = 2 * WakuHan
        wkx1 = PicBack.Left - WakuHan
        wky1 = PicBack.Top - WakuHan
        wkx2 = PicBack.Width + A_main.WakuW
        wky2 = PicBack.Height + A_main.WakuW

        Me.BackColor = ColorTranslator.FromWin32(A_main.抽選背景色)

        BOTHYO("スタート")
        If A_main.KEY説明 = True And A_main.BackBtHyo = False Then
            Dim LB2FON As Single
            ' The hint uses one fifth of BOT1's font size. It sits at the bottom right with a
            ' margin of one fifth of its own height.
            LB2FON = BOT1.Font.Size / 5
            LB2.Font = New Font(LB2.Font.Name, LB2FON, LB2.Font.Style)
            LB2.ForeColor = ColorTranslator.FromWin32(A_main.見出文字色)
            If A_main.マウス使用 = True Then
                LB2.Text = "マウスの左ボタンでスタート！"
            Else
                LB2.Text = "Space-状況  Enter-スタート"
            End If
            LB2.Top = A_main.GAM_H - LB2.Height - LB2.Height / 5
            LB2.Left = A_main.GAM_W - LB2.Width - LB2.Height / 5
        Else
            LB2.Visible = False
        End If
        ' A background image file that is not there is left out, as the 背景他 preview leaves it
        ' out: its error would end the load before the drums are set up, and no draw could stop.
        If A_main.BackGamUse AndAlso IO.File.Exists(A_main.BackGamFNM) Then
            Me.BackgroundImageLayout = ImageLayout.Stretch     ' Stretch
            ' Copying into a new Bitmap lets the Using block dispose the loaded image, so the file
            ' is not held open by the form's background.
            Using img = Bitmap.FromFile(A_main.BackGamFNM)
                Me.BackgroundImage = New Bitmap(img)
            End Using
        End If

        If A_main.BackMiHyo = True Then
            LB1.Visible = True
        Else
            LB1.Visible = False
        End If
        ' BackMiSyu 0 gives a 3D border with the heading colour, 1 gives a 3D border that is
        ' transparent, and any other value gives no border and transparency. BackBtSyu does the
        ' same for BOT1.
        Select Case A_main.BackMiSyu
            Case 0
                LB1.BorderStyle = BorderStyle.Fixed3D
                LB1.BackColor = ColorTranslator.FromWin32(A_main.見出背景色)
            Case 1
                LB1.BorderStyle = BorderStyle.Fixed3D
                LB1.BackColor = Color.Transparent
            Case Else
                LB1.BorderStyle = BorderStyle.None
                LB1.BackColor = Color.Transparent
        End Select

        Select Case A_main.BackBtSyu
            Case 0
                BOT1.BorderStyle = BorderStyle.Fixed3D
                BOT1.BackColor = ColorTranslator.FromWin32(A_main.スタート背景色)
            Case 1
                BOT1.BorderStyle = BorderStyle.Fixed3D
                BOT1.BackColor = Color.Transparent
            Case Else
                BOT1.BorderStyle = BorderStyle.None
                BOT1.BackColor = Color.Transparent

        End Select
        ' This overrides the visibility set earlier, so BOT1 is shown only when both ストップ使用 and
        ' BackBtHyo are set.
        If A_main.ストップ使用 = True And A_main.BackBtHyo = True Then
            BOT1.Visible = True
        Else
            BOT1.Visible = False
        End If

        If A_main.IDnum = False Then
            ' CmdSample is a band 95% of the screen wide and centred, one fifth of a drum high,
            ' placed three fifths of a drum below DrmPlaceY. Its font is (DrmSizeValue minus 6)
            ' divided by 8, so a size of 200 gives 24.25.
            CmdSample.Width = 0.95 * A_main.GAM_W
            CmdSample.Left = (A_main.GAM_W - CmdSample.Width) / 2
            CmdSample.Visible = True
            CmdSample.Height = A_main.DrmSizeValue / 5
            CmdSample.Top = A_main.DrmPlaceY + (3 * A_main.DrmSizeValue / 5)
            'font
            Dim brm As Single
            brm = (A_main.DrmSizeValue - 6) / 8
            CmdSample.Font = New Font(A_main.SBFONT, brm, BOT1.Font.Style)
        Else
            CmdSample.Left = 0
            CmdSample.Top = 0
            CmdSample.Width = 0
            CmdSample.Height = 0
            CmdSample.Visible = False
        End If
        ' The label is shown only for CtsMode 1, although keys are read for any CtsMode of 1 or
        ' more. It is anchored at the top-right corner.
        If A_main.CtsMode = 1 Then
            LBCTS.Visible = True
        Else
            LBCTS.Visible = False
        End If
        LBCTS.Left = A_main.GAM_W - LBCTS.Width
        LBCTS.Top = 0
    End Sub
End Class
