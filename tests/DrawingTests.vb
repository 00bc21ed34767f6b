''' <summary>プレイ: the drawing screen and the rules its draws rest on.</summary>
Public Class DrawingTests

    <Fact>
    Public Sub EnterDrawsShowsTheResultAndTheNextDrawReadsTheCounts()
        FreshGame()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Key(m, Keys.Return)
            Key(m, Keys.Return)
            m.Close()
            Assert.Equal(2, ans.Shown.Where(Function(s) s.StartsWith("SltHyo|")).Count())
        End Using
        RndSetRead()
        Assert.Equal(2L, KAK_OUT2 + ATASUU.Sum())
        Assert.Equal(998L, 残本数)
        Dim log = LogRecords()
        Assert.Equal(2, log.Count)
        Assert.All(log, Sub(r) Assert.Equal("1NOR", r.DRX1 & r.DR1))
    End Sub

    <Fact>
    Public Sub SpaceShowsThePrizeTableInEveryStopMode()
        FreshGame()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Key(m, Keys.Space)
            m.Close()
            Assert.Contains("Ata_hyo|残り抽選数  1000 / 1000", ans.Shown)
            ' With StopHow 2 (マイク) the key waits for the recording in hand to end.
            StopHow = 2 : KanSet1()
            ans.Shown.Clear()
            m = New Sltmain()
            m.Show()
            Key(m, Keys.Space)
            Assert.True(MsgAnswer.PumpUntil(Function() ans.Shown.Count > 0, 10))
            m.Close()
            Assert.Equal({"Ata_hyo|残り抽選数  1000 / 1000"}, ans.Shown)
        End Using
    End Sub

    ''' <summary>A click on the drawing while 当選状況 is open over it starts no draw; after it
    ''' closes, a click and a key do.</summary>
    <Fact>
    Public Sub ClicksBehindTheModalPrizeTableStartNoDraw()
        FreshGame()
        Using ans As New MsgAnswer() With {.CloseScreens = False}
            Dim m As New Sltmain()
            m.Show()
            Dim click As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
            ' The result of a draw behind the table is closed, so that the test goes on and fails.
            Dim results As New Timer With {.Interval = 50, .Enabled = True}
            AddHandler results.Tick, Sub() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = "SltHyo")?.Close()
            Dim t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   Dim table = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = "Ata_hyo")
                                   If table Is Nothing Then Return
                                   t.Stop()
                                   m.AllControl_MouseDown(m.Drmg0, click)
                                   Invoke(m, "Sltmain_MouseDown", m, click)
                                   table.Close()
                               End Sub
            t.Start()
            Key(m, Keys.Space)
            results.Stop()
            ans.CloseScreens = True
            Assert.Empty(LogRecords())
            m.AllControl_MouseDown(m.Drmg0, click)
            Key(m, Keys.Return)
            m.Close()
        End Using
        Assert.Equal(2, LogRecords().Count)
    End Sub

    ''' <summary>A click on a row of 当選状況 or of a multi-draw's results closes the screen, and
    ''' nothing else: the click is sent to Mono's rows control as the window system sends it.</summary>
    <Fact>
    Public Sub AClickOnARowClosesTheListScreens()
        FreshGame()
        MltGoSuu = 1 : AtaMlt(1) = 0
        For Each f As Form In {New Ata_hyo(), New SltHyo_mlt()}
            f.Show()
            Dim lv = DirectCast(f.Controls.Find("LV1", True)(0), ListView)
            Dim rows = DirectCast(GetType(ListView).GetField("item_control", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(lv), Control)
            Dim p = rows.PointToClient(lv.PointToScreen(lv.Items(0).Bounds.Location + New Size(5, 5)))
            Dim m = Message.Create(rows.Handle, &H201, New IntPtr(1), New IntPtr(p.Y << 16 Or p.X))
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(rows, {m})
            Assert.True(MsgAnswer.PumpUntil(Function() f.IsDisposed, 5), f.Name)
        Next
    End Sub

    <Fact>
    Public Sub MultiDrawBatchesCountAndLogEveryDraw()
        FreshGame()
        ' The stock label takes its face from 複数抽選 (KANKYOD.REC), the start label from 画面.
        MltUse = 2 : MltMax = 3 : MltResHYo = 1 : MltStartFONT = "IPAPGothic" : MltStartBOLD = False : KanSetD()
        MltStartFONT = ""
        ' Every tier used up: the draws lose while losses are left.
        Array.Copy(HONSUU, ATASUU, 16) : RndSetWrite()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Key(m, Keys.Right)
            Assert.Equal("IPAPGothic", m.BOT2.Font.Name)
            MltStartBOLD = True
            Key(m, Keys.Right)
            Assert.Equal("IPAPGothic|True", m.BOT2.Font.Name & "|" & m.BOT2.Font.Bold)
            Assert.Equal(New Font(SBFONT, 9).Name, m.BOT1.Font.Name)
            Assert.Equal(3, MltGoSuu)
            Key(m, Keys.Back)
            Assert.Equal(1, MltGoSuu)
            Key(m, Keys.Right) : Key(m, Keys.Right) : Key(m, Keys.Right) : Key(m, Keys.Right)
            Assert.Equal(2, MltGoSuu)
            Key(m, Keys.Right)
            Key(m, Keys.Return)
            Assert.Contains(ans.Shown, Function(s) s.StartsWith("SltHyo_mlt|当選"))
            Dim logM = LogRecords()
            Assert.Equal(3, logM.Count)
            Assert.All(logM, Sub(r) Assert.Equal("M03", r.DR1))

            MltUse = 1
            Key(m, Keys.Right)
            Key(m, Keys.Return)
            m.Close()
        End Using
        ' MltUse 2 books each draw of the batch; MltUse 1 books the batch's best result once.
        RndSetRead()
        Assert.Equal(4L, KAK_OUT2)
        Assert.Equal("X02", LogRecords()(3).DR1)
    End Sub

    <Fact>
    Public Sub IdleScreenShowsTheStandbyScreenWithItsSound()
        FreshGame()
        Dim snd = IO.Path.Combine(TestFolder.Dir, "wait.wav")
        IO.File.WriteAllBytes(snd, Wav(0))
        TkGamUse = True : TkTime = 1 : TkGamFnm = IO.Path.Combine(TestFolder.Dir, "drmwork.bmp")
        WaitSndUse = True : WaitSndFnm = snd : KanSet8()
        Dim logFile = IO.Path.Combine(TestFolder.Dir, "winmm.log")
        Environment.SetEnvironmentVariable("WINMM_LOG", logFile)
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Assert.True(MsgAnswer.PumpUntil(Function() ans.Shown.Contains("SltHyo_Tk|"), 10))
            m.Close()
        End Using
        Environment.SetEnvironmentVariable("WINMM_LOG", Nothing)
        Assert.Contains("play SltWait repeat", IO.File.ReadAllLines(logFile))
    End Sub

    <Fact>
    Public Sub CustomisationKeyForcesTheNextTierAndTheLogHoldsTheDraw()
        FreshGame()
        CtsMode = 1 : KanriWrite()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Key(m, Keys.D3)
            Assert.Equal("[3]", m.LBCTS.Text)
            Key(m, Keys.Return)
            m.Close()
            Assert.Contains("SltHyo|２等賞", ans.Shown)
        End Using
        Dim r = LogRecords().Single()
        Assert.Equal("3 |3 |3 |3 ", r.DR2 & "|" & r.DR3 & "|" & r.DR4 & "|" & r.DR5)
        Assert.Matches("^\d\d/\d\d/\d\d \d\d:\d\d:\d\d$", r.DR6)
    End Sub

    <Fact>
    Public Sub StartLockHoldsEnterUntilDownOpensIt()
        FreshGame()
        StartLock = 1 : KanSet1()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Key(m, Keys.Return)
            Assert.Empty(ans.Shown)
            Key(m, Keys.Down)
            Key(m, Keys.Return)
            Assert.Single(ans.Shown.Where(Function(s) s.StartsWith("SltHyo|")))
            Key(m, Keys.Return)
            m.Close()
            Assert.Single(ans.Shown.Where(Function(s) s.StartsWith("SltHyo|")))
        End Using
    End Sub

    <Fact>
    Public Sub DisplayModeDrawsOnItsOwnAndResultsCloseThemselves()
        FreshGame()
        DisPlayMode = 1 : WhyoTime = 1 : KanriWrite()
        Using ans As New MsgAnswer()
            ans.CloseScreens = False
            Dim m As New Sltmain()
            m.Show()
            Assert.Contains(ans.Shown, Function(s) s.Contains("ディスプレイモードで実行します！"))
            Assert.True(MsgAnswer.PumpUntil(Function() LogRecords().Count >= 2, 40))
            m.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ScheduleRecordStartsTheDrawOfItsTierAndGetsTheResult()
        FreshGame()
        OutOpx = True : OutStartSyu = 0 : KanSetF()
        Dim rec As New OTDATA With {.DOR1 = "1", .DOR2 = "04", .DOR3 = "00", .DOR4 = "00", .DOR5 = "00",
            .DOR6 = "", .DOR7 = "", .DOR8 = "", .DOR9 = "", .DORA = "", .DORB = "0"}
        FileOpen(8, OutFlName, OpenMode.Random, OpenAccess.Write, , Len(rec))
        FilePut(8, rec, 1)
        FileClose(8)
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Assert.True(MsgAnswer.PumpUntil(Function() ans.Shown.Contains("SltHyo|３等賞"), 20))
            m.Close()
        End Using
        FileOpen(8, OutFlName, OpenMode.Random, OpenAccess.Read, , Len(rec))
        FileGet(8, rec, 1)
        FileClose(8)
        Assert.Equal("0|04|04|000001", rec.DOR1 & "|" & rec.DOR2 & "|" & rec.DOR9 & "|" & rec.DORA)
    End Sub

    <Fact>
    Public Sub MicrophoneStartsOnALoudRecordingNotOnSilence()
        FreshGame()
        StopHow = 2 : KanSet1()
        Dim loud = IO.Path.Combine(TestFolder.Dir, "loud.wav")
        IO.File.WriteAllBytes(loud, Wav(100))
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Assert.False(MsgAnswer.PumpUntil(Function() ans.Shown.Count > 0, 5))
            Environment.SetEnvironmentVariable("WINMM_MIC", loud)
            Assert.True(MsgAnswer.PumpUntil(Function() ans.Shown.Any(Function(s) s.StartsWith("SltHyo|")), 20))
            Environment.SetEnvironmentVariable("WINMM_MIC", Nothing)
            m.Close()
        End Using
        ' A recording shorter than the analysed part is analysed as far as it goes.
        IO.File.WriteAllBytes(IO.Path.Combine(TestFolder.Dir, "MK1.WAV"), Wav(100).Take(2044).ToArray())
        Using m As New Sltmain()
            Assert.True(CBool(Invoke(m, "RealVoiceAnz")))
        End Using
        ' Escape during a draw that a voice started closes the screen once, with no microphone report.
        停止時間 = 30 : KanSet1()
        Environment.SetEnvironmentVariable("WINMM_MIC", loud)
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   If Not CBool(Field(m, "DRMACT")) Then Return
                                   t.Stop()
                                   Key(m, Keys.Escape)
                               End Sub
            t.Start()
            Assert.True(MsgAnswer.PumpUntil(Function() m.IsDisposed, 30))
            Environment.SetEnvironmentVariable("WINMM_MIC", Nothing)
            Assert.Contains(ans.Shown, Function(s) s.Contains("強制終了しますか？"))
            Assert.DoesNotContain(ans.Shown, Function(s) s.Contains("マイク"))
        End Using
        ' A recording with no samples reports a dead microphone and closes the screen.
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Assert.True(MsgAnswer.PumpUntil(Function() CInt(Field(m, "SndCnt")) > 0, 5))
            SetField(m, "SndCnt", 19)
            IO.File.WriteAllBytes(IO.Path.Combine(TestFolder.Dir, "MK1.WAV"), Wav(0).Take(44).ToArray())
            Assert.True(MsgAnswer.PumpUntil(Function() m.IsDisposed, 5))
            Assert.Contains("マイクの異常|マイクが機能していません！", ans.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub EscapeClosesAtOnceWhenIdleAndAsksWhileSpinning()
        FreshGame()
        停止時間 = 30 : KanSet1()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Dim t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   Key(m, Keys.Escape)
                               End Sub
            t.Start()
            Key(m, Keys.Return)
            Assert.Contains(ans.Shown, Function(s) s.Contains("強制終了しますか？"))
            Assert.True(m.IsDisposed)
            Dim idle As New Sltmain()
            idle.Show()
            Key(idle, Keys.Escape)
            Assert.True(idle.IsDisposed)
        End Using
    End Sub

    ''' <summary>A tier whose count is used up is not drawn, not even when the key forces it.</summary>
    <Fact>
    Public Sub UsedUpTierIsNeverDrawnAgain()
        FreshGame()
        ATASUU(0) = 1 : KAK_P1(0) = 0.99 : RndSetWrite()
        Dim m As New Sltmain()
        For i = 1 To 20
            SetField(m, "NiniAtari", 1S)
            Invoke(m, "RndRelRead_MAIN")
            Invoke(m, "確率調整")
            Assert.NotEqual(1, CInt(Field(m, "SDnum")))
        Next
        m.Dispose()
    End Sub

    ''' <summary>A draw with no tier is a loss while the loss quota lasts, then the last tier with stock.</summary>
    <Fact>
    Public Sub LossesStopWhenTheLossQuotaIsUsedUp()
        FreshGame()
        Dim m As New Sltmain()
        Array.Clear(KAK_P1, 0, 16)
        Invoke(m, "確率調整")
        Assert.Equal(99, CInt(Field(m, "SDnum")))
        Assert.Equal(1L, KAK_OUT2)
        KAK_OUT2 = KAK_OUT1 : HONSUU(7) = 0
        Invoke(m, "確率調整")
        Assert.Equal(7, CInt(Field(m, "SDnum")))
        Assert.Equal(1L, ATASUU(6))
        Assert.Equal(KAK_OUT1, KAK_OUT2)
        m.Dispose()
    End Sub

    <Fact>
    Public Sub WhenAllDrawsAreUsedTheClosingSummaryOrTheEndMessageShows()
        FreshGame()
        For i = 0 To 7 : ATASUU(i) = HONSUU(i) : Next
        KAK_OUT2 = KAK_OUT1 : 残本数 = 1 : RndSetWrite()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Key(m, Keys.Return)
            Assert.Contains(ans.Shown, Function(s) s.StartsWith("SltHyo|抽選終了"))
            Assert.True(m.IsDisposed)
            終了表示 = False : KanSet9()
            m = New Sltmain()
            m.Show()
            Key(m, Keys.Return)
            Assert.Contains(ans.Shown, Function(s) s.Contains("残り本数がなくなりました！"))
        End Using
    End Sub

    ''' <summary>A loss after a reach is logged as 99 with the reach mark and its stop pattern.</summary>
    <Fact>
    Public Sub ReachLossIsLoggedWithTheReachMark()
        FreshGame()
        リーチ確率 = 100 : KanSetA()
        Array.Clear(KAK_P1, 0, 16) : RndSetWrite()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Key(m, Keys.Return)
            m.Close()
            Assert.Contains("SltHyo|" & HazName(0), ans.Shown)
        End Using
        Dim r = LogRecords().Single()
        Assert.Equal("99|R|2 ", r.DR2 & "|" & r.DR7 & "|" & r.DR8)
        ' The reach that throws the right drum past the symbol (pattern 21) rests it on a symbol.
        特殊リーチ = 100 : SpKakuRL(6) = 100 : KanSetA()
        Array.Clear(KAK_P1, 0, 16) : RndSetWrite()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Key(m, Keys.Return)
            Assert.Equal("21", LogRecords()(1).DR8.Trim())
            Assert.Equal(CLng(Field(m, "Vdat")(CInt(Field(m, "SD3")))), CLng(m.Drmg2.Top))
            m.Close()
        End Using
    End Sub

    ''' <summary>A win through a special reach stops and shows and logs the prize won: 15 and 16 also
    ''' when the symbol they start from gets no reach (ReachCut 5 of 8 symbols), 13 on a 400-pixel
    ''' cell, where the reel rests on symbol 1, and 12 on a 450-pixel cell, whose top step is a cell.</summary>
    <Fact>
    Public Sub SpecialReachWinShowsThePrizeWon()
        For Each c In {(15, 5, 0), (16, 5, 0), (13, 17, 400), (12, 17, 450)}
            FreshGame()
            If c.Item3 > 0 Then DrmSizeA = False : DrmSizeValue = c.Item3 : DrmPlaceA = False : KanSetG()
            ReachCut = c.Item2 : 特殊リーチ = 100 : リーチ確率 = 100
            For i = 0 To 8 : SpKakuRL(i) = -1 : Next
            If c.Item1 < 16 Then SpKakuRL(c.Item1 - 11) = 110
            KanSetA()
            Array.Clear(KAK_P1, 0, 16) : KAK_P1(0) = 1 : RndSetWrite()
            Using ans As New MsgAnswer()
                Dim m As New Sltmain()
                m.Show()
                ' A reel that never stops is ended after a minute, so the result is missing.
                Using watchdog As New Threading.Timer(Sub(o) SetField(m, "FcEnd", True), Nothing, 60000, Threading.Timeout.Infinite)
                    Key(m, Keys.Return)
                End Using
                m.Close()
                Assert.Contains("SltHyo|" & AtaName(0), ans.Shown)
            End Using
            Assert.Equal("1 ", LogRecords().Single().DR2)
        Next
    End Sub

    ''' <summary>A background image file that is gone is left out, and the draw still stops.</summary>
    <Fact>
    Public Sub MissingBackgroundImageIsLeftOutAndTheDrawStops()
        FreshGame()
        BackGamUse = True : BackGamFNM = IO.Path.Combine(TestFolder.Dir, "gone.png") : KanSet7()
        Using ans As New MsgAnswer()
            Dim m As New Sltmain()
            m.Show()
            Assert.Empty(ans.Shown)
            Key(m, Keys.Return)
            m.Close()
            Assert.Single(ans.Shown, Function(s) s.StartsWith("SltHyo|"))
        End Using
    End Sub

    ''' <summary>An 8-bit mono WAV of one second at 8000 Hz, a square wave of the given amplitude.</summary>
    Private Shared Function Wav(amplitude As Integer) As Byte()
        Dim data = Enumerable.Range(0, 8000).Select(Function(i) CByte(128 + If(i Mod 20 < 10, amplitude, -amplitude))).ToArray()
        Dim ms As New IO.MemoryStream()
        Dim w As New IO.BinaryWriter(ms)
        w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + data.Length) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
        w.Write(16) : w.Write(1S) : w.Write(1S) : w.Write(8000) : w.Write(8000) : w.Write(1S) : w.Write(8S)
        w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(data.Length) : w.Write(data)
        Return ms.ToArray()
    End Function
End Class
