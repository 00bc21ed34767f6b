' Runs the input side of the drum screen: mouse clicks, a microphone loop and an external data
' file can each start a draw through DRM_Start, and mouse clicks advance the three stop stages.
' BOTHYO sets the button, cursor and BotNow for each mode. The mouse and sound handlers both test
' BotNow, StartLock/StartLockReady and OutOpx/OutStartSyu/OutReady, so these shared flags decide
' which input is live. SndTmr repeatedly records about a second of sound through MCI, saves it and
' scores it in RealVoiceAnz, drawing status lamps with MaikuGRFHYO. OutTmr polls a record file
' until its flag is "1", and OutDatWrite writes the result back with the flag reset to "0"; the
' frame around the drums is drawn straight onto the form, cycled by WakuTmr and restored by Paint.
Option Strict Off
Option Explicit On

Partial Public Class Sltmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares each SD value with its SX counterpart (the second = in each assignment is a
    ''' comparison); the Stop statement breaks into the debugger when a pair differs, and no state
    ''' is changed.
    ''' </summary>
    Private Sub Drm_S_CK()
        Dim SD1K As Boolean
        Dim SD2K As Boolean
        Dim SD3K As Boolean
        'STOP2の時にスリットが停止されてるかを確認する
        SD1K = SD1 = SX1
        If SD1K = False Then
            Stop
        End If
        SD2K = SD2 = SX2
        If SD2K = False Then
            Stop
        End If
        SD3K = SD3 = SX3
        If SD3K = False Then
            Stop
        End If
    End Sub
    ''' <summary>
    ''' Only the five listed mode strings do anything; any other string leaves the button, cursor
    ''' and BotNow unchanged. Text and colours go to BOT1 only when BackBtHyo is set, and the
    ''' background only when BackBtSyu is 0, but BotNow and the cursor are updated in every listed
    ''' mode, because Sltmain_MouseDown compares BotNow with ストップ文字.
    ''' </summary>
    Private Sub BOTHYO(ByVal BotDM As String)
        ' モードによる色変化OUT
        Select Case BotDM
            Case "ストップ"
                If BackBtHyo = True Then
                    BOT1.Text = ストップ文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(ストップ文字色)
                    If BackBtSyu = 0 Then BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(ストップ背景色)
                End If
                BotNow = ストップ文字
                Me.Cursor = StopCur

            Case "加速"
                If BackBtHyo = True Then
                    BOT1.Text = 加速文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(加速文字色)
                    If BackBtSyu = 0 Then BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(加速背景色)
                End If
                BotNow = 加速文字
                Me.Cursor = System.Windows.Forms.Cursors.No

            Case "スタート"
                If BackBtHyo = True Then
                    BOT1.Text = スタート文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(スタート文字色)
                    If BackBtSyu = 0 Then BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(スタート背景色)
                End If
                WakuPaintStart()
                BotNow = スタート文字
                ' The cursor shows whether a click will be accepted: WaitCur while external data
                ' is awaited (OutStartSyu 1, not OutReady), matching the gates in
                ' Sltmain_MouseDown and SndTmr_Tick.
                If OutReady = False And OutOpx = True And OutStartSyu = 1 Then
                    Me.Cursor = WaitCur
                Else
                    Me.Cursor = GoCur
                End If
                ' The start-lock test runs second, so when StartLock is set its cursor overrides
                ' the one chosen just above.
                If StartLockReady = False And StartLock >= 1 Then
                    Me.Cursor = WaitCur
                ElseIf StartLock >= 1 Then
                    Me.Cursor = GoCur
                    '押されてたらマイクMONIを起ち上げる
                End If
                ' With StopHow 2 the microphone loop in SndTmr_Tick is switched on; that handler
                ' returns at once while MkuActive is False.
                If StopHow = 2 Then

                    MkuActive = True
                End If
            Case "減速"
                If BackBtHyo = True Then
                    BOT1.Text = 減速文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(減速文字色)
                    If BackBtSyu = 0 Then BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(減速背景色)
                End If
                BotNow = 減速文字
                Me.Cursor = System.Windows.Forms.Cursors.No
            Case "停止"
                If BackBtHyo = True Then
                    BOT1.Text = 停止文字
                    BOT1.ForeColor = System.Drawing.ColorTranslator.FromWin32(停止文字色)
                    If BackBtSyu = 0 Then BOT1.BackColor = System.Drawing.ColorTranslator.FromWin32(停止背景色)
                End If
                WakuPaintStop()
                BotNow = 停止文字
                Me.Cursor = System.Windows.Forms.Cursors.No
            Case Else

        End Select

    End Sub
    ''' <summary>
    ''' NM selects one of three animation styles: it is kept in WakuFLG to pick the colour group in
    ''' WakuTmr_Tick, and it picks the interval in units of 10 ms (WakuInt2 = 5 gives 50 ms). An NM
    ''' outside 0 to 2 keeps the previous interval but still sets WakuFLG.
    ''' </summary>
    Private Sub Waku_GO(ByVal NM As Integer)
        If WakuUse = False Then Exit Sub
        WakuFLG = NM

        Select Case NM
            Case 0
                WakuTmr.Interval = WakuInt1 * 10
            Case 1
                WakuTmr.Interval = WakuInt2 * 10
            Case 2
                WakuTmr.Interval = WakuInt3 * 10
        End Select

        WakuTmr.Enabled = True
    End Sub
    ''' <summary>
    ''' The timer is stopped before the frame is repainted in the stop colour, so no later tick
    ''' recolours it.
    ''' </summary>
    Private Sub Waku_STP()
        If WakuUse = False Then Exit Sub

        WakuTmr.Enabled = False
        WakuPaintStop()
    End Sub
    ''' <summary>
    ''' Returns a distance between position N1, shifted back by a quarter of HeSig, and symbol
    ''' position Hdat(P1), measured forward when FL1 is 0 and backward otherwise. Example with HeGK
    ''' 1000, HeSig 400, N1 150, Hdat(P1) 300: NW1 is 50; forward gives -250 + 1000 = 750, backward
    ''' gives 250.
    ''' </summary>
    Private Function DrmSabun(ByVal N1 As Long, ByVal P1 As Integer, ByVal FL1 As Integer) As Long
        '確率用偏差値計算
        Dim NW1 As Long
        Dim CAL As Long
        ' HeSig / 4 is a floating-point division; assigning it to the Long NW1 rounds it to a
        ' whole number.
        NW1 = N1 - HeSig / 4
        ' Only a result below -HeGK is wrapped by one turn; smaller negatives stay and are
        ' corrected by the CAL adjustments below.
        If NW1 < -HeGK Then NW1 = NW1 + HeGK

        If FL1 = 0 Then
            'NEXT
            CAL = -Hdat(P1) + NW1
            If CAL < 0 Then CAL = CAL + HeGK
        Else
            'BACK
            CAL = -(NW1 - Hdat(P1))
            If CAL < 0 Then CAL = CAL + HeGK
            ' On symbol 1 itself the distance is a whole turn, which is 0.
            If CAL >= HeGK Then CAL = CAL - HeGK
        End If
        Return CAL
    End Function
    ''' <summary>
    ''' Drawing through CreateGraphics is not kept: the next Paint redraws the frame in ドラム枠色. wkx2
    ''' and wky2 are passed to DrawRectangle as width and height, not as a second corner.
    ''' </summary>
    Private Sub WakuPaintStop()
        Dim g As Graphics = Me.CreateGraphics()
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(停止枠色))
        p.Width = WakuW

        g.DrawRectangle(p, wkx1, wky1, wkx2, wky2)
        p.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the same frame as WakuPaintStop, but in the drum colour that Sltmain_Paint also uses.
    ''' </summary>
    Private Sub WakuPaintStart()
        Dim g As Graphics = Me.CreateGraphics()
        Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(ドラム枠色))
        p.Width = WakuW
        g.DrawRectangle(p, wkx1, wky1, wkx2, wky2)
        p.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Each tick advances WakuCnt through 0, 1, 2 and draws the frame in colour WakuCol(3 * WakuFLG
    ''' + WakuCnt), so each style owns three consecutive entries; WakuFLG 1 with WakuCnt 2 uses
    ''' entry 5.
    ''' </summary>
    Private Sub WakuTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WakuTmr.Tick
        Dim g As Graphics = Me.CreateGraphics()

        If WakuCnt < 2 Then
            WakuCnt = WakuCnt + 1
        Else
            WakuCnt = 0
        End If
        For II As Integer = 0 To 3
            Dim p As New Pen(System.Drawing.ColorTranslator.FromWin32(WakuCol(3 * WakuFLG + WakuCnt)))
            p.Width = WakuW
            g.DrawRectangle(p, wkx1, wky1, wkx2, wky2)
            p.Dispose()
        Next
        g.Dispose()


    End Sub
    ''' <summary>
    ''' Counts ticks and, with TkGamUse on, opens SltHyo_Tk once the count exceeds TkTime. The timer
    ''' is disabled and the count cleared before the modal ShowDialog, so no further tick fires
    ''' while it is open; OutTmr_Tick disposes this dialog when external data arrives.
    ''' </summary>
    Private Sub WaitTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaitTmr.Tick
        WaitCnt = WaitCnt + 1

        If TkGamUse = True Then

            If WaitCnt > TkTime Then
                WaitTmr.Enabled = False
                WaitCnt = 0
                SltHyo_Tk.ShowDialog()
            End If
        Else


        End If

    End Sub
    ''' <summary>
    ''' Runs the microphone cycle by tick count: at 1 any open recording alias is closed and the
    ''' left lamp turns red, at 10 recording starts, and at 20 it is stopped, saved and analysed and
    ''' the count drops back to 8. After the first pass a cycle therefore takes 12 ticks, 10 of them
    ''' between starting and stopping the recording.
    ''' </summary>
    Private Sub SndTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SndTmr.Tick
        Dim P1 As String
        Dim P2 As String
        If MkuActive = False Then Exit Sub

        ' These two gates mirror the WaitCur cases in BOTHYO: no sound is taken while the start
        ' waits on external data or on the start lock, and SndCnt does not advance meanwhile.
        If OutOpx = True And OutStartSyu = 1 And OutReady = False Then Exit Sub
        If StartLockReady = False And StartLock >= 1 Then Exit Sub


        SndCnt = SndCnt + 1
        If SndCnt = 1 Then
            MaikuGRFHYO(2)
            P1 = "close file"
            P2 = ""
            mciSendString(P1, P2, 0, 0)
        End If
        If SndCnt = 10 Then
            MaikuGRFHYO(2)
            StartRec()

        End If
        If SndCnt = 20 Then
            ' Going back to 8 skips the close step at 1, since EndRec has already closed the
            ' alias.
            SndCnt = 8
            MaikuGRFHYO(1)
            EndRec()

            ' Pending keys are handled after the recording is saved and before it is analysed;
            ' keys 1 and 2 leave without analysing. Key 3 sets SndCnt to 1, so the next recording
            ' waits until SndCnt reaches 10 again, and the timer's ticks in the dialog's own message
            ' loop return at once (MkuActive), so no sound starts a draw behind it.
            If MkuKey = 1 Then
                MaikuGRFHYO(4)
                MkuKey = 0
                DRM_Start()
                Exit Sub ' /////////////////////////////

            ElseIf MkuKey = 2 Then


                MkuKey = 0
                Me.Close()

                Exit Sub ' /////////
            ElseIf MkuKey = 3 Then
                MkuKey = 0
                SndCnt = 1
                MkuActive = False
                Ata_hyo.ShowDialog()
                MkuActive = True

            End If
            ' A level over the threshold starts the drums only when they are not already turning;
            ' otherwise the level is only shown.
            If RealVoiceAnz() = True Then

                SndLLL.Text = VoLVL
                MaikuGRFHYO(3)
                If DRMACT = False Then
                    MaikuGRFHYO(6)
                    DRM_Start()
                    Exit Sub
                End If

            Else
                SndLLL.Text = VoLVL
                MaikuGRFHYO(3)

            End If


        End If
        ' FcEnd is set by RealVoiceAnz when the saved file holds no more than a WAV header, which
        ' is taken to mean the microphone recorded nothing.
        If FcEnd = True Then
            SndTmr.Enabled = False
            MsgBox("マイクが機能していません！", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "マイクの異常")
            Me.Close()
        End If
        Exit Sub

    End Sub
    ''' <summary>
    ''' Opens a new waveaudio device under the alias "file", sets its format, then records; the set
    ''' command must come between open and record because it acts on the opened alias. Bytes per
    ''' second and block alignment are derived from the three settings: for example, 16 bits, 2
    ''' channels and 44100 Hz give 176400 and 4.
    ''' </summary>
    Private Sub StartRec()
        Dim ABPS As Integer
        Dim STR2 As String
        Dim BYTEperSEC As Integer
        BYTEperSEC = BitperSample * Channels * SampleRate / 8
        ABPS = BitperSample * Channels / 8

        STR2 = "set file time format milliseconds channels " & CStr(Channels) & " "
        STR2 = STR2 & "samplespersec " & SampleRate & " "
        STR2 = STR2 & "bytespersec " & BYTEperSEC & " "
        STR2 = STR2 & "alignment " & ABPS & " "
        STR2 = STR2 & "bitspersample " & BitperSample

        Dim P1 As String
        Dim P2 As String

        P1 = "open new type waveaudio alias file"
        P2 = ""
        mciSendString(P1, P2, 0, 0)

        P2 = ""
        mciSendString(STR2, P2, 0, 0)

        ' With the time format set to milliseconds, this records at most one second from position
        ' 0, replacing earlier content.
        P2 = "record file from 0 to 1000 overwrite"
        P1 = ""
        mciSendString(P2, P1, 0, 0)
    End Sub
    ''' <summary>
    ''' Stops the recording and writes it to WaveFLnam, quoted so a path with spaces stays one
    ''' argument. It then closes the alias so StartRec can open it again on the next cycle.
    ''' </summary>
    Private Sub EndRec()
        Dim P1 As String
        Dim P2 As String

        P1 = "stop file"
        P2 = ""

        mciSendString(P1, P2, 0, 0)


        P2 = "save file " & """" & WaveFLnam & """"
        P1 = ""
        mciSendString(P2, P1, 0, 0)

        P2 = "close file"
        P1 = ""
        mciSendString(P2, P1, 0, 0)
    End Sub
    ''' <summary>
    ''' Scores the saved recording: each sample whose distance from 128 exceeds the noise cut adds
    ''' that distance to VSIGMA, and the result is True when VSIGMA exceeds SndGoLV. It also fills
    ''' DDV from index 1 and sets VoLVL for the lamp gauge.
    ''' </summary>
    Private Function RealVoiceAnz() As Boolean
        Dim WavFnm As String
        Dim DDF() As Byte
        Dim X As Integer
        Dim DDN As Long
        Dim DDF1() As Byte
        ' This reads MK1.WAV in the application folder, the file that EndRec saves to (WaveFLnam).
        WavFnm = My.Application.Info.DirectoryPath & "\MK1.WAV"
        Dim FS As New System.IO.FileStream(WavFnm, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ReDim DDF(FS.Length - 1)
        DDN = DDF.Length()
        FS.Read(DDF, 0, DDF.Length)
        ' A file of 44 bytes or less is treated as header only; FcEnd then makes SndTmr_Tick stop
        ' and close the form.
        If FS.Length <= 44 Then
            FS.Close()
            RealVoiceAnz = False
            FcEnd = True
            Exit Function '///////////////////////////////////
        End If
        FS.Close()
        FS.Dispose()

        ReDim DDF1(60)
        For X = 0 To 45
            DDF1(X) = DDF(X)
        Next
        Dim VSIGMA As Long
        Dim VeLost As Integer
        VSIGMA = 0

        ' The noise cut is a percentage of the 128 half-range, truncated: SndCutLV 10 gives 12.8,
        ' so 12, and deviations of 12 or less are ignored.
        VeLost = Int(128 * SndCutLV / 100) 'ノイズカット

        If DDN <= 6445 Then
            DDMAX = DDN - 1
        Else
            DDMAX = 6445
        End If
        Dim DD1 As Integer  '差額確認用
        ' Bytes 46 to DDMAX are read as unsigned 8-bit samples centred on 128: 6400 of them from a
        ' file of 6446 bytes or more, fewer from a shorter recording.
        For X = 46 To DDMAX
            DDV(X - 45) = DDF(X)
            DD1 = Math.Abs(DDF(X) - 128)
            If DD1 > VeLost Then
                VSIGMA = VSIGMA + DD1
            End If
        Next
        If SndGoLV <= 0 Then

        Else
            ' The raw level is 50 when VSIGMA equals SndGoLV, so 50 marks the trigger point. With
            ' SndGoLV zero or negative, VoLVL keeps its previous value.
            VoLVL = Int((50 * VSIGMA) / SndGoLV)

            ' Above 50 the scale is compressed in steps: 50 to 130 at a quarter, 130 to 290 at an
            ' eighth, and beyond at a sixteenth. A raw 150 gives 70 + 20/8 = 72.5, while a raw 690
            ' gives 90 + 25 = 115, which is then capped to 100.
            If VoLVL > 50 Then

                Select Case VoLVL
                    Case 50 To 130
                        VoLVL = 50 + ((VoLVL - 50) / 4)
                    Case 130 To 290
                        VoLVL = 70 + ((VoLVL - 130) / 8)
                    Case Else
                        VoLVL = 90 + ((VoLVL - 290) / 16)

                End Select

            End If
            If VoLVL > 100 Then VoLVL = 100
        End If
        ' The decision uses the raw VSIGMA, so the gauge scaling above has no effect on when the
        ' drums start.
        If VSIGMA > SndGoLV Then

            RealVoiceAnz = True

        Else

            RealVoiceAnz = False

        End If
        Exit Function

    End Function
    ''' <summary>
    ''' Draws two status lamps of diameter GAM_H/30 at the top corners, 10 pixels in. NM 0 resets
    ''' both to green; 1 makes the left lamp green and 2 makes it red; 3 draws the right lamp as a
    ''' level gauge; 4 paints both light blue, and 5 or 6 both light green. Nothing is drawn when
    ''' VoiceHyo is off.
    ''' </summary>
    Private Sub MaikuGRFHYO(ByVal NM As Integer)
        Dim ndX As Single
        Dim dax As Single
        Dim ndw As Single
        Dim npH As Single
        Dim GRFLL1 As Graphics

        If VoiceHyo = False Then Exit Sub

        npH = GAM_H / 60
        ndw = 2 * npH
        dax = GAM_W
        ndX = dax - ndw - 10
        GRFLL1 = Me.CreateGraphics()
        If NM = 0 Then
            '初期化
            GRFLL1.FillEllipse(System.Drawing.Brushes.Green, 10, 10, ndw, ndw)
            GRFLL1.FillEllipse(System.Drawing.Brushes.Green, ndX, 10, ndw, ndw)

            GRFLL1.DrawEllipse(System.Drawing.Pens.Red, 10, 10, ndw, ndw)
            GRFLL1.DrawEllipse(System.Drawing.Pens.Red, ndX, 10, ndw, ndw)
        End If

        ' Cases are offset by one, so NM 1 maps to Case 0; NM 0 is handled above and matches no
        ' case.
        Select Case NM - 1
            Case 0
                'MIKU DATA WRITE MIKU INI

                GRFLL1.FillEllipse(System.Drawing.Brushes.Green, 10, 10, ndw, ndw)
                GRFLL1.DrawEllipse(System.Drawing.Pens.Red, 10, 10, ndw, ndw)

            Case 1
                'MIKU RAN INI
                GRFLL1.FillEllipse(System.Drawing.Brushes.Red, 10, 10, ndw, ndw)
            Case 2
                GRFLL1.FillEllipse(System.Drawing.Brushes.Green, ndX, 10, ndw, ndw)
                GRFLL1.DrawEllipse(System.Drawing.Pens.Red, ndX, 10, ndw, ndw)
                Dim DG As Single
                ' The pie starts at the top (-90 degrees) and sweeps clockwise in proportion to
                ' VoLVL: 25 gives 90 degrees, a quarter of the lamp.
                DG = (360 * VoLVL) / 100
                If 0 < VoLVL And VoLVL < 100 Then

                    GRFLL1.FillPie(System.Drawing.Brushes.Red, ndX, 10, ndw, ndw, -90, DG)

                End If
                If VoLVL >= 100 Then
                    GRFLL1.FillEllipse(System.Drawing.Brushes.Red, ndX, 10, ndw, ndw)

                End If
                ' VoLVL is cleared after drawing, so each gauge reflects one recording only.
                VoLVL = 0
            Case 3
                'CLOSE庫内
                GRFLL1.FillEllipse(System.Drawing.Brushes.LightBlue, 10, 10, ndw, ndw)
                GRFLL1.DrawEllipse(System.Drawing.Pens.Red, 10, 10, ndw, ndw)
                GRFLL1.FillEllipse(System.Drawing.Brushes.LightBlue, ndX, 10, ndw, ndw)
                GRFLL1.DrawEllipse(System.Drawing.Pens.Red, ndX, 10, ndw, ndw)
            Case 4, 5
                'STRT開放
                GRFLL1.FillEllipse(System.Drawing.Brushes.LightGreen, 10, 10, ndw, ndw)
                GRFLL1.DrawEllipse(System.Drawing.Pens.Red, 10, 10, ndw, ndw)
                GRFLL1.FillEllipse(System.Drawing.Brushes.LightGreen, ndX, 10, ndw, ndw)
                GRFLL1.DrawEllipse(System.Drawing.Pens.Red, ndX, 10, ndw, ndw)

        End Select


        GRFLL1.Dispose()
    End Sub
    ''' <summary>
    ''' One click advances at most one stop stage, because the checks run from DRMSTP3 down to
    ''' DRMSTP and each stage is tested before the click could set its prerequisite. With BotNow at
    ''' ストップ文字, the first click sets DRMSTP, the second DRMSTP2 and the third DRMSTP3.
    ''' </summary>
    Private Sub Sltmain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If Application.OpenForms.Cast(Of Form).Any(Function(f) f.Modal And f IsNot Me) Then Exit Sub ' a modal screen over the drawing takes its clicks

        ' While external data decides the start, start-lock and start clicks are skipped; the stop
        ' stages and everything below them still run.
        If OutOpx = True And OutStartSyu = 1 And OutReady = False Then GoTo splsm
        If OutOpx = True And OutStartSyu = 0 Then GoTo splsm


        ' StartLock 1 toggles readiness with the right button and StartLock 2 with the middle
        ' button. The click is consumed, so with StartLock 1 right clicks never reach the
        ' multi-count code below unless the jump to splsm was taken.
        If e.Button = Windows.Forms.MouseButtons.Right And StartLock = 1 And StartLockReady = False Then
            StartLockReady = True
            Me.Cursor = GoCur
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Right And StartLock = 1 And StartLockReady = True Then
            StartLockReady = False
            Me.Cursor = WaitCur
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Middle And StartLock = 2 And StartLockReady = False Then
            StartLockReady = True
            Me.Cursor = GoCur
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Middle And StartLock = 2 And StartLockReady = True Then
            StartLockReady = False
            Me.Cursor = WaitCur
            Exit Sub
        End If

        ' Until the lock is released, left clicks cannot start the drums.
        If StartLockReady = False And StartLock >= 1 Then Exit Sub


        If e.Button = Windows.Forms.MouseButtons.Left And DRMACT = False Then
            DRM_Start()
        End If

splsm:


        If e.Button = Windows.Forms.MouseButtons.Left And DRMSTP = True And DRMSTP2 = True And BotNow = ストップ文字 Then
            DRMSTP3 = True

        End If


        If e.Button = Windows.Forms.MouseButtons.Left And DRMSTP = True And BotNow = ストップ文字 Then
            DRMSTP2 = True

        End If

        If e.Button = Windows.Forms.MouseButtons.Left And DRMACT = True And BotNow = ストップ文字 Then
            DRMSTP = True

        End If
        ' Everything after this runs only while the drums are stopped and DisPlayMode is 0.
        If DRMACT = True Then Exit Sub
        If DisPlayMode >= 1 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right And 本数表示 = True And MltGoSuu = 1 Then
            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then

                Ata_hyo.ShowDialog()
                Exit Sub '/////////////////
            End If
        End If
        If MltUse = 0 Then Exit Sub ' ////////////
        ' MltKey chooses the button that changes the multi count: right for 0, middle for 1. With
        ' Alt the count returns to 1 and the start button is restored; otherwise it cycles, so
        ' MltMax 3 gives 1, 2, 3, 1.
        If MltKey = 0 Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                If (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                    MltGoSuu = 1
                    ' BOT2 is shown only when MltStartSet is 3.
                    If MltStartSet = 3 Then
                        BOT2.Visible = True
                    Else
                        BOT2.Visible = False
                    End If
                    If BackBtHyo = True Then
                        BOT1.Visible = True
                    End If
                    BOTHYO("スタート")
                    Exit Sub ' /////////////////////////
                End If
            End If

            If e.Button = Windows.Forms.MouseButtons.Right Then
                If MltGoSuu < MltMax Then
                    MltGoSuu = MltGoSuu + 1
                Else
                    MltGoSuu = 1
                End If
                LBSTOCKHYO(MltGoSuu)
            End If
        End If
        If MltKey = 1 Then
            If e.Button = Windows.Forms.MouseButtons.Middle Then
                If (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then
                    MltGoSuu = 1
                    If MltStartSet = 3 Then
                        BOT2.Visible = True
                    Else
                        BOT2.Visible = False
                    End If
                    If BackBtHyo = True Then
                        BOT1.Visible = True
                    End If
                    BOTHYO("スタート")
                    Exit Sub ' //////////////
                End If
            End If
            If e.Button = Windows.Forms.MouseButtons.Middle Then
                If MltGoSuu < MltMax Then
                    MltGoSuu = MltGoSuu + 1
                Else
                    MltGoSuu = 1
                End If
                LBSTOCKHYO(MltGoSuu)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Polls record 1 of OutFlName, a fixed-length OTDATA file opened for shared reading, and
    ''' copies its fields into the Ot variables. A record whose flag is not "1" is ignored and
    ''' polling continues. When the flag is "1" and SltHyo_Tk is open, the dialog is disposed and
    ''' the tick ends after a two-second wait, so the record is taken on a later tick.
    ''' </summary>
    Private Sub OutTmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutTmr.Tick
        Dim FLHND As Integer
        Dim REC1 As OTDATA

        FLHND = FreeFile() ' NEXT
        ' 外部データの取得
        REC1 = New OTDATA
        'データ読込
        Try

            FileClose(FLHND)
            FileOpen(FLHND, OutFlName, OpenMode.Random, OpenAccess.Read, OpenShare.Shared, Len(REC1))
            FileGet(FLHND, REC1, 1)

            OtFlg = REC1.DOR1
            OtDeJun = REC1.DOR2
            OtDrm1 = REC1.DOR3
            OtDrm2 = REC1.DOR4
            OtDrm3 = REC1.DOR5
            OtDate = REC1.DOR6
            OtTime = REC1.DOR7
            OtResult = REC1.DOR8
            OtReJun = REC1.DOR9
            OtSirial = REC1.DORA
            OtNiniData = REC1.DORB

            FileClose(FLHND)

            If OtFlg <> "1" Then
                Exit Sub
            End If

            If SltHyo_Tk.Visible = True Then
                SltHyo_Tk.Dispose()
                TMwaitMM(2000)
                Exit Sub
            End If

            ' Val turns text that is not numeric into 0, which the checks below keep as 0.
            NiniAtari = CShort(Val(OtDeJun))
            NiniDrm1 = CShort(Val(REC1.DOR3))
            NiniDrm2 = CShort(Val(REC1.DOR4))
            NiniDrm3 = CShort(Val(REC1.DOR5))
            ' NiniAtari keeps 99, 98 or a value from 1 to Drm_suu; anything else becomes 0, so
            ' with Drm_suu 10, "12" becomes 0.
            If NiniAtari <> 99 And NiniAtari <> 98 And (NiniAtari < 1 Or Drm_suu < NiniAtari) Then NiniAtari = 0
            ' 98 also needs three drum values that are not all equal and each lie in 1 to Drm_suu;
            ' otherwise it falls back to 0.
            If NiniAtari = 98 Then
                If NiniDrm1 = NiniDrm2 And NiniDrm2 = NiniDrm3 Then NiniAtari = 0
            End If
            If NiniAtari = 98 Then
                If NiniDrm1 < 1 Or Drm_suu < NiniDrm1 Then NiniAtari = 0
                If NiniDrm2 < 1 Or Drm_suu < NiniDrm2 Then NiniAtari = 0
                If NiniDrm3 < 1 Or Drm_suu < NiniDrm3 Then NiniAtari = 0
            End If


            ' Polling stops once a record flagged "1" is taken; the error path below also stops it.
            OutTmr.Enabled = False
            ' OutStartSyu 0 starts at once. Otherwise OutReady opens the gates in
            ' Sltmain_MouseDown and SndTmr_Tick, and the cursor shows that a click can start.
            If OutStartSyu = 0 Then
                DRM_Start() 'STOPをしないSET
            Else
                '差し込み分岐
                OutReady = True
                Me.Cursor = GoCur

            End If


        Catch ex As Exception

            FileClose(FLHND)
            MsgBox("外部データの読み込みエラー", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "エラー")
            OutTmr.Enabled = False
            Err.Clear()
        End Try


    End Sub

    ''' <summary>
    ''' Writes the outcome back into record 1. It reads the record first, so the fields it does not
    ''' set (DOR2 to DOR5 and DORB) are written back as read. It sets the flag to "0" so OutTmr_Tick
    ''' ignores the record until it is flagged "1" again.
    ''' </summary>
    Private Sub OutDatWrite()

        Dim FLHND As Integer
        Dim REC1 As OTDATA
        REC1 = New OTDATA
        FLHND = FreeFile() ' NEXT

        OtFlg = "0"
        OtDate = Format(Now, "yy/MM/dd")
        OtTime = Format(Now, "HH:mm:ss")
        ' Str puts a leading space before positive numbers, hence Trim; WIN_NO 7 gives "07", and
        ' anything over 16 gives "99".
        If WIN_NO <= 16 Then
            OtReJun = A_string.Right("00" & Trim(Str(WIN_NO)), 2)
        Else
            OtReJun = "99"
        End If
        If OutMatch = True Then
            OtResult = "0"
        Else
            OtResult = "1"
        End If
        ' TyuNum is padded to six digits, so 123 becomes "000123".
        OtSirial = A_string.Right("000000" & Trim(Str(TyuNum)), 6)

        'データ読込
        Try

            FileClose(FLHND)
            FileOpen(FLHND, OutFlName, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.Shared, Len(REC1))
            FileGet(FLHND, REC1, 1)

            REC1.DOR1 = OtFlg
            REC1.DOR6 = OtDate
            REC1.DOR7 = OtTime
            REC1.DOR8 = OtResult
            REC1.DOR9 = OtReJun
            REC1.DORA = OtSirial
            FilePut(FLHND, REC1, 1)
            FileClose(FLHND)

        Catch ex As Exception

            FileClose(FLHND)
            MsgBox("外部データの書き込みエラー", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "エラー")
        End Try
        Exit Sub

    End Sub

    Private Sub LB1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LB1.MouseDown

    End Sub

    ''' <summary>
    ''' Repaints the frame in the drum colour on every Paint, since frames drawn elsewhere through
    ''' CreateGraphics are lost when the form is redrawn.
    ''' </summary>
    Private Sub Sltmain_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim WP1 As Pen
        WP1 = New System.Drawing.Pen(System.Drawing.ColorTranslator.FromWin32(ドラム枠色))
        WP1.Width = WakuW
        e.Graphics.DrawRectangle(WP1, wkx1, wky1, wkx2, wky2)
        WP1.Dispose()

    End Sub
End Class
