Imports System.Reflection

''' <summary>設定１ screens: 新規ゲーム, 本数設定, 確率調整, ドラム画像, 動作, サウンド, マイク.</summary>
Public Class Settings1Tests

    <Fact>
    Public Sub NewGameClearsTheWinsAndTheLog()
        FreshGame()
        ' Non-default counts are written first, so the cleared file after 新規ゲーム shows a reset and
        ' not just an untouched default.
        ATASUU(3) = 2 : KAK_OUT2 = 5 : 残本数 = 993 : RndSetWrite()
        ' A one-byte log makes the zero length asserted below prove that the screen truncated it.
        IO.File.WriteAllText(LogFlName, "x")
        Using ans As New MsgAnswer()
            Dim f As New Evset03()
            f.Show()
            f.CmdUpd.PerformClick()
        End Using
        ' ATASUU(3) is spoiled in memory so the assertion can only pass if RndSetRead reloads it
        ' from the file.
        ATASUU(3) = 9
        RndSetRead()
        Assert.Equal("0|0|1000", ATASUU(3) & "|" & KAK_OUT2 & "|" & 残本数)
        Assert.Equal(0L, New IO.FileInfo(LogFlName).Length)
    End Sub

    <Fact>
    Public Sub CountsScreenStartsANewGameAndRefusesFewerDrawsThanPrizes()
        FreshGame()
        Using ans As New MsgAnswer()
            Dim f As New S_rnd1()
            f.Show()
            ' The prizes 1 + 2 + 3 = 6 exceed the five total draws set in NUMZ, which the screen
            ' must refuse.
            f.NUM0.Value = 3 : f.NUMH0.Value = 1 : f.NUMH1.Value = 2 : f.NUMH2.Value = 3 : f.NUMZ.Value = 5
            f.CmdUpd.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.Contains("総抽選数が本数の合計より少なくなっています！"))
            RndSetRead()
            ' The refused press left the counts file with its earlier ZENSUU of 1000.
            Assert.Equal(1000L, ZENSUU)
            ' Ten draws now cover the six prizes, so this press registers.
            f.NUMZ.Value = 10
            f.CmdUpd.PerformClick()
        End Using
        ' Sentinel values that the reads below must overwrite, showing the results come from the
        ' files.
        Drm_suu = 0 : HONSUU(7) = 9 : ZENSUU = 0
        KanriRead() : RndSetRead()
        ' Expected: three drums, prize counts 1,2,3 and 0, ten draws, KAK_OUT1 of 4 (10 − 6) and
        ' 残本数 10.
        Assert.Equal("3|1,2,3,0|10|4|10", Drm_suu & "|" & String.Join(",", HONSUU.Take(4)) & "|" & ZENSUU & "|" & KAK_OUT1 & "|" & 残本数)
        ' HONSUU(7) was 9 in memory and reads back as 0.
        Assert.Equal(0L, HONSUU(7))
    End Sub

    <Fact>
    Public Sub OddsScreenSavesTheSetsAndRefusesOddsPast100AndBadTimes()
        FreshGame()
        Using ans As New MsgAnswer()
            Dim f As New S_rnd2()
            f.Show()
            f.DG1.Rows(0).Cells("P1").Value = "60"
            ' 60 + 50 = 110 percent, past the 100 percent limit.
            f.DG1.Rows(1).Cells("P1").Value = "50"
            f.CmdUpd.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.Contains("確率の合計が100%を超えています！"))
            ' 60 + 10 = 70 passes, so the next refusal can only come from the time 25:00.
            f.DG1.Rows(1).Cells("P1").Value = "10"
            f.TXTS1.Text = "25:00"
            f.CmdUpd.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.Contains("時刻が正しくありません！"))
            ' "9:30" is accepted and reads back below as 09:30:00.
            f.TXTS1.Text = "9:30"
            f.DG1.Rows(2).Cells("A5").Value = "4"
            f.CK1.Checked = True : f.OP2.Checked = True : f.NUMS1.Value = 10 : f.NUME1.Value = 20
            f.CmdUpd.PerformClick()
        End Using
        ' Memory is reset so every value asserted below must come from the files.
        UsrRndInit() : SpKakType = 0
        UsrRndRead() : RndSetRead()
        Assert.Equal(0.6F, KAK_P2(0))
        ' KakDft1 is the 30 percent left over after 60 + 10, compared to four places.
        Assert.Equal(0.3F, KakDft1, 4)
        Assert.Equal("True|2|09:30:00|10|20|4", KaKuse1 & "|" & SpKakType & "|" & STime1 & "|" & STHon1 & "|" & ETHon1 & "|" & ATA_P6(2))
    End Sub

    <Fact>
    Public Sub OperationScreenSavesGroup1()
        FreshGame()
        Using ans As New MsgAnswer()
            Dim f As New S_rnd4()
            f.Show()
            f.OP2.Checked = True : f.OP6.Checked = True : f.OP9.Checked = True : f.CK5.Checked = False : f.NUM1.Value = 7
            f.CmdUpd.PerformClick()
        End Using
        ' Each sentinel differs from its expected value, so KanRead1 must set them all.
        StopHow = 0 : RollSyu = 0 : StartLock = 0 : LogUse = True : 停止時間 = 0
        KanRead1()
        ' The pressed options come back as StopHow 1, RollSyu 2, StartLock 1, the unticked CK5 as
        ' LogUse False and NUM1 as 停止時間 7.
        Assert.Equal("1|2|1|False|7", StopHow & "|" & RollSyu & "|" & StartLock & "|" & LogUse & "|" & 停止時間)
    End Sub

    ''' <summary>画面 without the stop button: the title sits at the top of the draw-screen preview,
    ''' and the five status labels take the stored face alike.</summary>
    <Fact>
    Public Sub ScreenPreviewPlacesTheTitleAndStylesTheStatusLabelsAlike()
        FreshGame()
        ストップ使用 = False
        ' KanSet2 stores the font before the screen opens, so the preview labels take it on load.
        SBFONT = "IPAGothic" : SBBOLD = False : KanSet2()
        Dim f As New S_rnd5()
        f.Show()
        ' The title's top must lie within the top sixteenth of the preview picture.
        Assert.InRange(f.LB1.Top, 0, f.PIC1.Height \ 16)
        Assert.Equal("IPAGothic|IPAGothic", f.LBM1.Font.Name & "|" & f.LBM2.Font.Name)
        ' The colour picked in the title's font dialog is kept for 登録.
        Using ans As New MsgAnswer() With {.FontColour = 2}
            f.Cmd13.PerformClick()
        End Using
        ' The picked colour is kept as an OLE colour value.
        Assert.Equal(ColorTranslator.ToOle(Color.Green), 見出文字色)
        f.Close()
    End Sub

    ''' <summary>The test plays through the sound device; the registered sounds play in the drawing.</summary>
    <Fact>
    Public Sub SoundScreenTestsAndTheDrawingPlaysTheRegisteredSounds()
        FreshGame()
        Dim snd = IO.Path.Combine(TestFolder.Dir, "spin.wav")
        ' One byte is enough, because only the logged command strings are checked.
        IO.File.WriteAllBytes(snd, {0})
        Dim logFile = IO.Path.Combine(TestFolder.Dir, "winmm.log")
        IO.File.Delete(logFile)
        ' The asserts below read the command strings logged to the file named in WINMM_LOG.
        Environment.SetEnvironmentVariable("WINMM_LOG", logFile)
        Using ans As New MsgAnswer()
            Dim f As New S_rnd6()
            f.Show()
            f.CK1.Checked = True
            f.TXT1.Text = snd
            f.CmdT1.PerformClick()
            ' While a test sound plays the button reads STOP, and pressing it again stops it.
            Assert.Equal("STOP", f.CmdT1.Text)
            f.CmdT1.PerformClick()
            f.CmdUpd.PerformClick()
            Dim m As New Sltmain()
            m.Show()
            ' Return in the drawing screen must open the registered sound under the alias SltSnd.
            Key(m, Keys.Return)
            m.Close()
        End Using
        ' Cleared so later tests log nothing.
        Environment.SetEnvironmentVariable("WINMM_LOG", Nothing)
        Dim log = IO.File.ReadAllLines(logFile)
        Dim open = "open """ & snd & """ alias "
        ' The first four commands are the test button's open, play, stop and close, in that order.
        Assert.Equal({open & "MySound", "play MySound", "stop MySound", "close MySound"}, log.Take(4))
        Assert.Contains(open & "SltSnd", log)
    End Sub

    <Fact>
    Public Sub MicrophoneScreenSavesGroup4AndPlaysTheLastRecording()
        FreshGame()
        Dim logFile = IO.Path.Combine(TestFolder.Dir, "winmm.log")
        IO.File.Delete(logFile)
        Environment.SetEnvironmentVariable("WINMM_LOG", logFile)
        ' The first logged command must be RecVirCmd itself, followed by play on its alias.
        RecVirCmd = "open MK1.wav alias mysound type waveaudio"
        Using ans As New MsgAnswer()
            Dim f As New S_rnd7()
            f.Show()
            f.NUM1.Value = 500 : f.NUM2.Value = 30 : f.CK1.Checked = False
            f.CmdTst.PerformClick()
            f.CmdUpd.PerformClick()
        End Using
        Environment.SetEnvironmentVariable("WINMM_LOG", Nothing)
        Assert.Equal({RecVirCmd, "play mysound"}, IO.File.ReadAllLines(logFile).Take(2))
        ' Sentinels that KanRead4 must replace with 500, 30 and False.
        SndGoLV = 0 : SndCutLV = 0 : VoiceHyo = True
        KanRead4()
        Assert.Equal("500|30|False", SndGoLV & "|" & SndCutLV & "|" & VoiceHyo)
    End Sub

    <Fact>
    Public Sub DrumImageIsSavedAsAStripThatWraps()
        FreshGame()
        Dim src = IO.Path.Combine(TestFolder.Dir, "sym.png")
        Using b As New Bitmap(10, 80)
            ' Eight 10×10 bands down a 10×80 bitmap, red at 0, 30, … 210, so each symbol cell has
            ' its own colour.
            For i = 0 To 7
                Using g = Graphics.FromImage(b)
                    g.FillRectangle(New SolidBrush(Color.FromArgb(30 * i, 0, 0)), 0, 10 * i, 10, 10)
                End Using
            Next
            b.Save(src, Imaging.ImageFormat.Png)
        End Using
        DrmSetFlg = 1
        Using ans As New MsgAnswer()
            Dim f As New S_rnd3()
            f.Show()
            ' Fnm is private, so it is set by reflection as if a file had been chosen.
            GetType(S_rnd3).GetField("Fnm", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(f, src)
            f.CK1.Checked = True
            f.CmdUpd.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.Contains("登録しました。"))
        End Using
        Using strip = Image.FromFile(IO.Path.Combine(TestFolder.Dir, "drmwork2.bmp"))
            ' The strip is ten cells high for eight symbols.
            Assert.Equal(New Size(DRM_W, DRM_H * 10), strip.Size)
            Dim b = CType(strip, Bitmap)
            ' Cell 8 repeats cell 0 and cell 9 repeats cell 1, so the strip wraps around.
            Assert.Equal(b.GetPixel(DRM_W \ 2, DRM_H \ 2), b.GetPixel(DRM_W \ 2, DRM_H * 8 + DRM_H \ 2))
            Assert.Equal(b.GetPixel(DRM_W \ 2, DRM_H + DRM_H \ 2), b.GetPixel(DRM_W \ 2, DRM_H * 9 + DRM_H \ 2))
            ' Neighbouring cells differ, so the equalities above cannot pass by accident.
            Assert.NotEqual(b.GetPixel(DRM_W \ 2, DRM_H \ 2), b.GetPixel(DRM_W \ 2, DRM_H + DRM_H \ 2))
        End Using
        DrmUse3 = False
        KanRead1()
        ' The ticked CK1 is registered as DrmUse3.
        Assert.True(DrmUse3)
    End Sub
End Class
