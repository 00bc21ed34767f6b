Imports System.Reflection

''' <summary>The start: first-run set-up, the settings groups and the counts file.</summary>
Public Class SetupTests

    <Fact>
    Public Sub FirstStartRunsTheSetUpAndSecondStartReadsIt()
        TestFolder.Clean()
        Using ans As New MsgAnswer()
            Dim menu As New Sltmenu()
            menu.Show()
            ' The first start shows both the reset notice and the set-up request.
            Assert.Contains(ans.Shown, Function(s) s.Contains("抽選データを出荷時設定にします。"))
            Assert.Contains(ans.Shown, Function(s) s.Contains("初期設定要求"))
            menu.Close()
        End Using
        Assert.False(初回登録)
        Assert.False(InitPlay)
        ' Sixteen group letters, with no E; each must have its own KANKYO file.
        For Each g In "123456789ABCDFGH"
            Assert.True(IO.File.Exists(IO.Path.Combine(TestFolder.Dir, "KANKYO" & g & ".REC")), "group " & g)
        Next
        For Each f In {"KANRIDAT.REC", "KAKURND1.REC", "KAKURND2.REC"}
            Assert.True(IO.File.Exists(IO.Path.Combine(TestFolder.Dir, f)), f)
        Next

        Using ans As New MsgAnswer()
            Dim menu As New Sltmenu()
            menu.Show()
            ' The second start shows no box at all.
            Assert.Empty(ans.Shown)
            Assert.Equal("すろろっと５", menu.Text)
            Assert.Equal("試用モード", menu.LB5.Text)
            menu.Close()
        End Using
    End Sub

    ''' <summary>設定初期化・動作: a reset cancelled at the last question leaves nothing behind; a reset
    ''' with the counts runs at the next start and clears the drawing log with them.</summary>
    <Fact>
    Public Sub FactoryResetWithTheCountsRunsAtTheNextStartOnlyWhenConfirmed()
        FreshGame()
        ATASUU(3) = 2 : 残本数 = 998 : RndSetWrite()
        IO.File.WriteAllText(LogFlName, "x")
        ' The queued answers are Yes, Yes, No, so the third question cancels the reset.
        Using ans As New MsgAnswer(DialogResult.Yes, DialogResult.Yes, DialogResult.No)
            Dim f As New S_tr5()
            f.Show()
            f.CK1.Checked = True
            f.CmdU.PerformClick()
            f.Close()
        End Using
        ' After the cancelled reset, neither flag is set.
        Assert.False(InitPlay)
        Assert.False(初回登録)
        Using ans As New MsgAnswer()
            Dim f As New S_tr5()
            f.Show()
            f.CK1.Checked = True
            f.CmdU.PerformClick()
            Assert.Contains(ans.Shown, Function(s) s.Contains("実行しました！"))
        End Using
        Using ans As New MsgAnswer()
            Dim menu As New Sltmenu()
            menu.Show()
            ' The confirmed reset runs only at this next start.
            Assert.Contains(ans.Shown, Function(s) s.Contains("抽選データを出荷時設定にします。"))
            menu.Close()
        End Using
        RndSetRead()
        Assert.Equal("0|1000", ATASUU(3) & "|" & 残本数)
        Assert.Equal(0L, New IO.FileInfo(LogFlName).Length)
    End Sub

    ''' <summary>設定初期化・動作: 実行(X) registers the result time that the box holds, an emptied box's too.</summary>
    <Fact>
    Public Sub OperatingModeRegistersTheResultTimeTheBoxHolds()
        FreshGame()
        ' Pairs of typed text and expected WhyoTime; the emptied box keeps the 2 from the previous
        ' pass.
        For Each c In {("20", 20), ("2", 2), ("", 2)}
            Using ans As New MsgAnswer()
                Dim f As New S_tr5()
                f.Show()
                ' The up-down's inner text box is written so the text as typed, not Value, is what
                ' registers.
                f.NUN1.Controls.OfType(Of TextBox).Single().Text = c.Item1 ' as typed
                f.CK2.Checked = True
                f.CmdX.PerformClick()
            End Using
            ' The sentinel 0 must be replaced by the value read from the file.
            WhyoTime = 0 : KanriRead()
            Assert.Equal(c.Item2, WhyoTime)
        Next
    End Sub

    ''' <summary>
    ''' Every group written by KanSetX reads back through KanReadX: after all values are changed in
    ''' memory, each value is either back to what was written or still the changed one (not in a
    ''' group), never another value.
    ''' </summary>
    <Fact>
    Public Sub SettingsGroupsReadBackWhatWasWritten()
        TestFolder.Clean()
        KanriInit()
        ' All public shared fields of A_main, arrays included.
        Dim fields = GetType(Sltmenu).Assembly.GetType("SLLOT5.A_main").GetFields(BindingFlags.Public Or BindingFlags.Static)
        Dim written = Values(fields)
        For Each f In fields
            ' Each field is changed: Booleans negated, strings given an "x", numbers raised by 3.
            f.SetValue(Nothing, Changed(f.GetValue(Nothing)))
        Next
        Dim altered = Values(fields)
        ' Runs all sixteen read routines, one for each group letter.
        KanRead1() : KanRead2() : KanRead3() : KanRead4() : KanRead5() : KanRead6() : KanRead7() : KanRead8()
        KanRead9() : KanReadA() : KanReadB() : KanReadC() : KanReadD() : KanReadF() : KanReadG() : KanReadH()
        Dim restored = 0
        For Each v In Values(fields)
            If v.Value = written(v.Key) Then
                restored += 1
            Else
                ' A value that is neither written nor altered means a read put a different value
                ' there.
                Assert.True(v.Value = altered(v.Key), v.Key & ": " & v.Value)
            End If
        Next
        ' More than 250 values must come back, so the groups cover most fields.
        Assert.True(restored > 250, restored.ToString())
        Assert.Equal("特賞", AtaName(0))
    End Sub

    <Fact>
    Public Sub CountsFileIsReadByTheDrawingsLayout()
        TestFolder.Clean()
        RndSetInit()
        ATASUU(3) = 7 : KAK_OUT2 = 11 : 残本数 = 982 : SpKakType = 2
        RndSetWrite()
        ' Sentinels that the read must replace with the counts and the derived values.
        HONSUU(3) = 0 : ATASUU(3) = 0 : KAK_P1(0) = 0 : ZENSUU = 0 : KAK_OUT1 = 0 : KAK_OUT2 = 0 : 残本数 = 0 : SpKakType = 0
        ' Drm_suu is set before the read, which lays the counts out for this drum count.
        Drm_suu = 8
        Dim main As New Sltmain()
        ' RndRelRead_MAIN is called by name on the form.
        Invoke(main, "RndRelRead_MAIN")
        main.Dispose()
        Assert.Equal(20L, HONSUU(3))
        Assert.Equal(7L, ATASUU(3))
        Assert.Equal(0.001F, KAK_P1(0))
        Assert.Equal(1000L, ZENSUU)
        Assert.Equal(351L, KAK_OUT1)
        Assert.Equal(11L, KAK_OUT2)
        Assert.Equal(982L, 残本数)
        Assert.Equal(2, SpKakType)
    End Sub

    ''' <summary>Each value of the fields, an array's elements one by one.</summary>
    Private Shared Function Values(fields As FieldInfo()) As Dictionary(Of String, String)
        ' Arrays are keyed "Name(i)" per element, so single elements can be compared.
        Dim d As New Dictionary(Of String, String)
        For Each f In fields
            Dim v = f.GetValue(Nothing)
            If TypeOf v Is Array Then
                Dim a = CType(v, Array)
                For i = 0 To a.Length - 1
                    d(f.Name & "(" & i & ")") = CStr(a.GetValue(i))
                Next
            Else
                d(f.Name) = CStr(v)
            End If
        Next
        Return d
    End Function

    Private Shared Function Changed(v As Object) As Object
        Select Case True
            Case TypeOf v Is Array
                Dim a = CType(CType(v, Array).Clone(), Array)
                For i = 0 To a.Length - 1
                    ' A Nothing element is treated as "", so it becomes "x".
                    a.SetValue(Changed(If(a.GetValue(i), "")), i)
                Next
                Return a
            Case TypeOf v Is Boolean : Return Not CBool(v)
            Case TypeOf v Is String OrElse v Is Nothing : Return v & "x"
            ' Other values go through Double, plus 3, back to their own type; for example an
            ' Integer 5 becomes 8.
            Case Else : Return Convert.ChangeType(CDbl(v) + 3, v.GetType())
        End Select
    End Function
End Class
