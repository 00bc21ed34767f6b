''' <summary>設定２: the screens of the result texts, result images, result sounds, frame effects, reach
''' shares, drum size and place, and drum speed. Each registers into its group, which the drawing
''' reads at its start.</summary>
Public Class Settings2Tests

    ''' <summary>Presses the screen's 登録 and answers its message boxes; what they said.</summary>
    Private Shared Function Register(f As Form) As List(Of String)
        ' MsgAnswer is created before the click because its timer answers the modal boxes while
        ' PerformClick waits on them.
        Using ans As New MsgAnswer()
            CType(f.Controls("CmdUpd"), Button).PerformClick()
            Return ans.Shown
        End Using
    End Function

    ''' <summary>Presses 登録 on a screen that must refuse it: it says so and stays open.</summary>
    Private Shared Sub Refused(f As Form, message As String)
        ' Exactly one box must be shown, captioned 入力エラー and carrying the given message.
        Assert.Equal({"入力エラー|" & message}, Register(f))
        ' A refused screen is not disposed, so the caller closes it.
        Assert.False(f.IsDisposed)
        f.Close()
    End Sub

    <Fact>
    Public Sub TextsRegisterTheTierNamesAndTheLoseTexts()
        FreshGame()
        Dim f As New S_sp1()
        f.Show()
        Assert.True(f.TXT7.Enabled)
        Assert.False(f.TXT8.Enabled)
        f.TXT1.Text = "金賞" : f.TXH0.Text = "あと一歩"
        ' The confirmation gets MsgAnswer's default Yes, so registration goes ahead.
        Assert.Contains("確認|設定を登録しますか？", Register(f))
        ' After a confirmed registration the screen has closed itself.
        Assert.True(f.IsDisposed)
        AtaName(1) = "" : HazName(0) = "" : HazName(1) = ""
        KanRead5()
        ' HazName(1) was never typed but still comes back as ハズレ, so the screen writes its shown
        ' texts as well.
        Assert.Equal({"金賞", "あと一歩", "ハズレ"}, {AtaName(1), HazName(0), HazName(1)})
    End Sub

    ''' <summary>The group file would read a double quote as the end of the text.</summary>
    <Fact>
    Public Sub ATextWithADoubleQuoteIsRefused()
        FreshGame()
        Dim f As New S_sp1()
        f.Show()
        ' The doubled quote in the literal puts one double quote into the text.
        f.TXT2.Text = "銀""賞"
        Refused(f, "テキストに "" は使えません。")
    End Sub

    <Fact>
    Public Sub ImagesAreChosenClearedAndPreviewedPerResult()
        FreshGame()
        Dim img = IO.Path.Combine(TestFolder.Dir, "drmwork.bmp")
        ' KanSet6 stores image 0 before the screen opens, so the preview shows it at once.
        HyoImgFnm(0) = img : KanSet6()
        Dim f As New S_sp2()
        f.Show()
        Assert.NotNull(f.PIC1.Image)
        f.CmdClr.PerformClick()
        Assert.Null(f.PIC1.Image)
        ' The path is set for result 17; registering writes "" for the cleared 0 and the path for
        ' 17.
        f.LST1.SelectedIndex = 17
        f.TXT1.Text = img
        Assert.NotNull(f.PIC1.Image)
        Register(f)
        ' Sentinels that KanRead6 must overwrite.
        HyoImgFnm(0) = "x" : HyoImgFnm(17) = "x"
        KanRead6()
        Assert.Equal({"", img}, {HyoImgFnm(0), HyoImgFnm(17)})
    End Sub

    <Fact>
    Public Sub AMissingImageFileIsRefused()
        FreshGame()
        Dim f As New S_sp2()
        f.Show()
        f.LST1.SelectedIndex = 16
        f.TXT1.Text = IO.Path.Combine(TestFolder.Dir, "none.png")
        Refused(f, "画像ファイルがありません。")
    End Sub

    <Fact>
    Public Sub SoundsRegisterAndEachTestButtonPlaysItsFileUntilPressedAgain()
        FreshGame()
        Dim logFile = IO.Path.Combine(TestFolder.Dir, "winmm.log")
        IO.File.Delete(logFile)
        Environment.SetEnvironmentVariable("WINMM_LOG", logFile)
        Dim f As New S_sp3()
        f.Show()
        f.TXT4.Text = "/snd/win.wav" : f.TXT5.Text = "/snd/top.wav"
        f.CmdT4.PerformClick()
        Assert.Equal("STOP", f.CmdT4.Text)
        f.CmdT4.PerformClick()
        Assert.Equal("テスト", f.CmdT4.Text)
        f.CmdT5.PerformClick()
        Register(f)
        Environment.SetEnvironmentVariable("WINMM_LOG", Nothing)
        ' top.wav's stop and close follow only the Register call, so registering stops a sound
        ' that is still playing.
        Assert.Equal({"open ""/snd/win.wav"" alias MySound", "play MySound", "stop MySound", "close MySound",
                      "open ""/snd/top.wav"" alias MySound", "play MySound", "stop MySound", "close MySound"}, IO.File.ReadAllLines(logFile))
        ' Sentinels that differ from each expected value.
        SndFnm(3) = "x" : SndFnm(4) = "" : SndFnm(5) = ""
        KanReadH()
        Assert.Equal({"", "/snd/win.wav", "/snd/top.wav"}, {SndFnm(3), SndFnm(4), SndFnm(5)})
    End Sub

    ''' <summary>背景他: the key hint shows inside the draw-screen preview.</summary>
    <Fact>
    Public Sub BackgroundPreviewShowsTheKeyHintInside()
        FreshGame()
        ' BackBtHyo is stored before opening, so the preview starts with the key hint shown.
        BackBtHyo = False : KanSet7()
        Dim f As New S_sp4()
        f.Show()
        Assert.True(f.LB9.Visible)
        ' The hint's bottom must fall in the lower half of the preview.
        Assert.InRange(f.LB9.Bottom, f.PIC1.ClientSize.Height \ 2, f.PIC1.ClientSize.Height)
        f.Close()
    End Sub

    <Fact>
    Public Sub EffectsRegisterTheFrameAndTheResultScreens()
        FreshGame()
        Dim f As New S_sp6()
        f.Show()
        f.CHK1.Checked = True
        ' The button colour is what registers: Lime reads back as &HFF00 in WakuCol(4).
        f.CmdC4.BackColor = Color.Lime
        f.NUM2.Value = 7 : f.NUMW.Value = 10
        f.CHKH.Checked = False : f.NUMA.Value = 4 : f.CHKE.Checked = False
        Register(f)
        ' Sentinels that KanRead9 must overwrite.
        WakuUse = False : WakuCol(0) = 0 : WakuCol(4) = 0 : WakuInt2 = 0 : WakuW = 0
        ハズレ表示 = True : アタリ静止時間 = 0 : 終了表示 = True
        KanRead9()
        Assert.True(WakuUse)
        Assert.Equal({&HFF, &HFF00, 7, 10, 4}, {WakuCol(0), WakuCol(4), WakuInt2, WakuW, アタリ静止時間})
        Assert.False(ハズレ表示)
        Assert.False(終了表示)
    End Sub

    <Fact>
    Public Sub ReachSharesRegister()
        FreshGame()
        Dim f As New S_sp7()
        f.Show()
        ' The model shares used here, 30 and 10, stay within 100 percent.
        f.NUMT.Value = 50 : f.NUMR0.Value = 30 : f.NUMR7.Value = 10 : f.NUMP.Value = 60 : f.NUMC.Value = 5 : f.NUMS.Value = 2
        Register(f)
        特殊リーチ = 0 : SpKakuRL(0) = 0 : SpKakuRL(7) = 0 : リーチ確率 = 0 : ReachCut = 0 : リーチ時間 = 0
        KanReadA()
        Assert.Equal({50, 30, 10, 60, 5, 2}, {特殊リーチ, SpKakuRL(0), SpKakuRL(7), リーチ確率, ReachCut, リーチ時間})
    End Sub

    <Fact>
    Public Sub SharesPast100AreRefused()
        FreshGame()
        Dim f As New S_sp7()
        f.Show()
        ' 30 on NUMR4, on top of the screen's other shares, passes 100 percent.
        f.NUMR4.Value = 30
        Refused(f, "模様の配分は合計100%までにしてください。")
    End Sub

    ''' <summary>複数抽選: the preview shows the drum frame; eleven stored texts set the stock MAX to
    ''' its top, 10.</summary>
    <Fact>
    Public Sub MultiDrawPreviewShowsTheFrameAndTextsSetTheStockMax()
        FreshGame()
        MltStartSet = 3
        ' Eleven texts, T0 to T10, are stored before the screen opens.
        For i = 0 To 10 : MltNiTxt(i) = "T" & i : Next
        KanSetD()
        Dim f As New S_sp8()
        f.Show()
        f.NUM1.Value = 3
        f.ValidateChildren()
        ' After validation the box holds 10 though 3 was typed.
        Assert.Equal(10D, f.NUM1.Value)
        Using b As New Bitmap(f.PIC1.Width, f.PIC1.Height)
            f.PIC1.DrawToBitmap(b, New Rectangle(0, 0, b.Width, b.Height))
            ' The pixel 40 across at mid-height must be ドラム枠色, converted from its Win32 value.
            Assert.Equal(ColorTranslator.FromWin32(ドラム枠色).ToArgb(), b.GetPixel(40, b.Height \ 2).ToArgb())
        End Using
        ' The colour picked in the start text's font dialog is kept for 登録.
        Using ans As New MsgAnswer() With {.FontColour = 2}
            f.Cmd13.PerformClick()
        End Using
        Assert.Equal(ColorTranslator.ToOle(Color.Green), MltStart文字色)
        f.Close()
    End Sub

    <Fact>
    Public Sub DrumSizeAndPlaceRegisterAndShowAgain()
        FreshGame()
        Dim f As New S_sp9()
        f.Show()
        ' The preview keeps the screen's shape (1280×1024 here) above the label and the button.
        Assert.True(f.PIC1.Bottom < f.LBG.Top AndAlso f.PIC1.Bottom < f.CmdUpd.Top)
        Assert.False(f.NUMS.Enabled)
        f.OPS2.Checked = True
        f.NUMS.Value = 200
        ' With size 200 the centred X is (GAM_W − 600) \ 2; for the 1280-wide screen that is 340.
        Assert.Equal((GAM_W - 600) \ 2, CInt(f.NUMX.Value))
        f.OPP2.Checked = True
        f.NUMY.Value = 20
        Register(f)
        ' Sentinels set opposite to the expected values.
        DrmSizeA = True : DrmSizeValue = 0 : DrmPlaceA = True : DrmPlaceX = 0 : DrmPlaceY = 0
        KanReadG()
        Assert.False(DrmSizeA)
        Assert.False(DrmPlaceA)
        Assert.Equal({200, (GAM_W - 600) \ 2, 20}, {DrmSizeValue, DrmPlaceX, DrmPlaceY})
        f = New S_sp9()
        f.Show()
        ' Reopened, the stored manual size and place enable their boxes.
        Assert.True(f.NUMS.Enabled)
        Assert.True(f.NUMX.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub DrumsPastTheScreenAreRefused()
        FreshGame()
        Dim f As New S_sp9()
        f.Show()
        f.OPS2.Checked = True : f.NUMS.Value = 200
        ' X at GAM_W − 500 leaves 500 pixels, less than the 600 that centring at size 200 allowed
        ' for.
        f.OPP2.Checked = True : f.NUMX.Value = GAM_W - 500
        Refused(f, "ドラムが画面からはみ出します。")
    End Sub

    <Fact>
    Public Sub DrumSpeedRegistersAndRefusesATopStepOfACell()
        FreshGame()
        Dim f As New S_spa()
        f.Show()
        ' NUM2 is set through its text; 10 typed there reads back as 11 in 最高速度2.
        f.NUM1.Value = 15 : f.NUM2.Text = "10" : f.NUMK1.Value = 3 : f.NUMK3.Value = 15 : f.NUMD.Value = 2
        Register(f)
        最高速度1 = 0 : 最高速度2 = 0 : 回転間隔1 = 0 : 回転間隔3 = 0 : 動作間隔 = 0
        KanReadB()
        Assert.Equal({15, 11, 3, 15, 2}, {最高速度1, 最高速度2, 回転間隔1, 回転間隔3, 動作間隔})
    End Sub
End Class
