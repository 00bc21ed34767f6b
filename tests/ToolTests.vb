''' <summary>ツール and ヘルプ: the drawing log, the simulation, the customisation password, the
''' customised menu, the help file and the version screen.</summary>
Public Class ToolTests

    <Fact>
    Public Sub LogListsTheWrittenRecordsWithTheirNames()
        FreshGame()
        AtaName(2) = "特別賞" : KanSet5() : AtaName(2) = "x"
        Dim rt As New RTDATA With {.DRX1 = "1", .DR1 = "NOR", .DR2 = "3", .DR3 = "3", .DR4 = "3", .DR5 = "3", .DR6 = "24/05/01 10:11:12", .DR7 = "", .DR8 = ""}
        FileOpen(9, LogFlName, OpenMode.Random, OpenAccess.Write, , Len(rt))
        FilePut(9, rt, 1)
        rt.DR1 = "M02" : rt.DR2 = "99" : rt.DR4 = "" : rt.DR7 = "R" : rt.DR8 = "2"
        FilePut(9, rt, 3)
        FileClose(9)
        Dim s As New S_tr1()
        s.Show()
        Dim rows = s.LV1.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(x) x.Text))).ToList()
        s.Close()
        Assert.Equal({"1|単発|特別賞|3|3|3|24/05/01 10:11:12|", "3|複数02|ハズレ|3||3|24/05/01 10:11:12|R 2"}, rows)
    End Sub

    ''' <summary>All draws left run out: each tier gets its stock left and the losses their quota
    ''' left (the forced wins), while the counts in memory and in the file stay as they were.</summary>
    <Fact>
    Public Sub SimulationRunsTheDrawsLeftOnCopies()
        FreshGame()
        ATASUU(1) = 2 : KAK_OUT2 = 10 : RndSetWrite()
        Dim file = IO.File.ReadAllBytes(IO.Path.Combine(TestFolder.Dir, "KAKURND1.REC"))
        ZENSUU = 5 : ATASUU(1) = 0 : KAK_OUT2 = 0
        Dim s As New S_tr2()
        s.Show()
        s.CmdStart.PerformClick()
        Dim won = s.LV1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(0).Text & " " & i.SubItems(2).Text)
        Assert.Equal({"特賞 1", "１等賞 1", "２等賞 5", "３等賞 20", "４等賞 100", "５等賞 300", "ラッキー賞 20", "残念賞 200", "ハズレ 341"}, won)
        Assert.Equal("残り 988 回の抽選をシミュレーションしました。", s.LB1.Text)
        s.Close()
        Assert.Equal("5|0|0", ZENSUU & "|" & ATASUU(1) & "|" & KAK_OUT2)
        Assert.Equal(file, IO.File.ReadAllBytes(IO.Path.Combine(TestFolder.Dir, "KAKURND1.REC")))
    End Sub

    ''' <summary>スケジュール: registering resets the status record and leaves the work file free for the
    ''' program that fills it.</summary>
    <Fact>
    Public Sub ScheduleRegistrationResetsTheStatusRecordAndClosesTheFile()
        FreshGame()
        Using ans As New MsgAnswer()
            Dim f As New S_tr4()
            f.Show()
            f.CmdUpd.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.StartsWith("登録|登録しました！"))
        End Using
        Dim rec As New OTDATA
        FileOpen(8, OutFlName, OpenMode.Random, OpenAccess.Read, , Len(rec))
        FileGet(8, rec, 1)
        FileClose(8)
        Assert.Equal("0|00/00/00", rec.DOR1 & "|" & rec.DOR6)
    End Sub

    <Fact>
    Public Sub CustomisationIsSavedWithThePasswordTypedTwice()
        FreshGame()
        Using ans As New MsgAnswer()
            Dim c As New S_tr7()
            c.Show()
            c.CheckBox1.Checked = True
            c.TX1.Text = "秋祭り"
            WhenShown("S_tr7_p1", Sub(f)
                                      Dim p = DirectCast(f, S_tr7_p1)
                                      p.TXT1.Text = "abc" : p.TXT2.Text = "abc"
                                      p.CmdOK.PerformClick()
                                  End Sub)
            c.BT3.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.Contains("システムのカスタマイズが設定されました！"))
        End Using
        CzCode = "" : CzMode = False : CzSet(1) = 0
        KanReadC()
        Assert.Equal("abc|True|-1|秋祭り", CzCode & "|" & CzMode & "|" & CzSet(1) & "|" & CzName)
    End Sub

    <Fact>
    Public Sub CustomisationEntryAsksThePasswordFirst()
        FreshGame()
        CzMode = True : CzCode = "abc"
        Dim opened = False
        WhenShown("S_tr7_p2", Sub(f)
                                  Dim p = DirectCast(f, S_tr7_p2)
                                  p.TXT1.Text = "abc"
                                  p.CmdOK.PerformClick()
                              End Sub)
        WhenShown("S_tr7", Sub(f)
                               opened = True
                               f.Close()
                           End Sub)
        Dim menu As New Sltmenu()
        menu.MN306.PerformClick()
        menu.Dispose()
        Assert.True(CzKaiJyo)
        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub WrongPasswordsAreRefused()
        TestFolder.Clean()
        CzCode = "abc"
        Using ans As New MsgAnswer()
            Dim p1 As New S_tr7_p1()
            p1.Show()
            p1.CmdOK.PerformClick()
            p1.TXT1.Text = "abd" : p1.TXT2.Text = "abx"
            p1.CmdOK.PerformClick()
            Assert.False(p1.IsDisposed)
            p1.Close()
            Assert.Equal(1, CzSgy)
            Assert.Equal("abc", CzCode)

            CzKaiJyo = False
            Dim p2 As New S_tr7_p2()
            p2.Show()
            p2.TXT1.Text = "abd"
            p2.CmdOK.PerformClick()
            Assert.False(p2.IsDisposed)
            Assert.False(CzKaiJyo)
            p2.Close()
            Assert.Equal({"パスワード設定|パスワードを入力してください。", "パスワード設定|パスワードが一致しません。", "パスワード|パスワードが違います。"}, ans.Shown)
        End Using
    End Sub

    ''' <summary>The licence (set here, as only S_id may) lets the customisation hide menu entries and
    ''' the start image show with CzName; without it the trial refuses both and hides nothing.</summary>
    <Fact>
    Public Sub CustomisedMenuAndStartImageNeedTheLicence()
        FreshGame()
        CzMode = True : CzName = "秋祭り" : CzSet(1) = -1 : CzSet(25) = -1 : CzSet(26) = -1 : KanSetC()
        UpGamUse = True : UpGamFnm = IO.Path.Combine(TestFolder.Dir, "SLTup.png")
        Using b As New Bitmap(400, 120)
            b.Save(UpGamFnm)
        End Using
        KanSet7()
        IDnum = True
        Using ans As New MsgAnswer()
            Dim menu As New Sltmenu()
            menu.Show()
            Assert.Equal("秋祭り|False|False|True|True", menu.Text & "|" & menu.MN002.Available & "|" & menu.MB04.Available & "|" & menu.MN101.Available & "|" & menu.PIC1.Visible)
            menu.Close()
            IDnum = False
            menu = New Sltmenu()
            menu.Show()
            Assert.Equal("すろろっと５|True|True|True|False", menu.Text & "|" & menu.MN002.Available & "|" & menu.MB04.Available & "|" & menu.MN101.Available & "|" & menu.PIC1.Visible)
            menu.Close()
            Assert.Equal({"試用版の制限|メニューカスタマイズは使用できません！", "試用版の制限|起動画面は使用できません！"}, ans.Shown)
        End Using
    End Sub

    ''' <summary>The help entry runs ComSpec (here a script that logs its arguments) with
    ''' <c>/c start "" "&lt;dir&gt;\slthlp5.pdf"</c>, a path that names the shipped file.</summary>
    <Fact>
    Public Sub HelpShellsToComSpecWithTheHelpFile()
        TestFolder.Clean()
        Dim sh = IO.Path.Combine(TestFolder.Dir, "SLTcomspec.sh")
        Dim log = sh & ".log"
        IO.File.WriteAllText(sh, "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" > """ & log & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & sh).WaitForExit()
        Dim old = Environment.GetEnvironmentVariable("ComSpec")
        Environment.SetEnvironmentVariable("ComSpec", sh)
        Dim menu As New Sltmenu()
        menu.MN401.PerformClick()
        menu.Dispose()
        Environment.SetEnvironmentVariable("ComSpec", old)
        Assert.True(MsgAnswer.PumpUntil(Function() IO.File.Exists(log) AndAlso IO.File.ReadAllLines(log).Length = 4, 10))
        Dim args = IO.File.ReadAllLines(log)
        Assert.Equal({"/c", "start", "", TestFolder.Dir & "\slthlp5.pdf"}, args)
        Assert.True(IO.File.Exists(args(3).Replace("\", "/")))
    End Sub

    ''' <summary>The version screen shows the licence state and opens S_id, which shows the
    ''' identification code, lists the machine's values, and reads the licence file again.</summary>
    <Fact>
    Public Sub VersionScreenShowsTheLicenceAndOpensTheUserId()
        TestFolder.Clean()
        Get_WMI() : SikiSet()
        IDnum = True
        Dim code = ""
        Using ans As New MsgAnswer()
            Dim v As New S_ver()
            v.Show()
            Dim info = SLLOT5.My.MyProject.Application.Info
            Assert.Equal(info.Title & "  Version " & info.Version.ToString() & "|ライセンス : 登録済み", v.LB1.Text & "|" & v.LB2.Text)
            WhenShown("S_id", Sub(f)
                                  Dim id = DirectCast(f, S_id)
                                  code = id.TXT1.Text
                                  ' The designer hides the 識別テスト button.
                                  id.CmdCK.Visible = True
                                  id.CmdCK.PerformClick()
                                  id.Close()
                              End Sub)
            v.CmdID.PerformClick()
            Assert.Equal("ライセンス : 試用モード", v.LB2.Text)
            v.Close()
            Assert.Equal(A_uty.DemID, code)
            Assert.Contains(ans.Shown, Function(s) s.StartsWith("セットアップ情報|DiskSize:"))
        End Using
        Assert.False(IDnum)
    End Sub

    ''' <summary>Runs the action once on the form of that name when it shows: a modal screen that
    ''' the test cannot reach otherwise.</summary>
    Private Shared Sub WhenShown(name As String, act As Action(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Name = name AndAlso x.Visible)
                               If f Is Nothing Then Exit Sub
                               t.Dispose()
                               act(f)
                           End Sub
        t.Start()
    End Sub
End Class
